Imports Microsoft.Win32
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents repeatTimer As System.Windows.Forms.Timer
    Friend WithEvents repeatTxt As System.Windows.Forms.TextBox
    Friend WithEvents hwndTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ipaddrssTextBox As System.Windows.Forms.TextBox
    Friend WithEvents localregval As System.Windows.Forms.TextBox
    Friend WithEvents dattdyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents datusedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebDateBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents wnvrsn As System.Windows.Forms.TextBox
    Friend WithEvents PlayAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlyAlComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ReplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rplyCombobox As System.Windows.Forms.ToolStripComboBox

#Region "getWindowDetailsThings"
    Private Shared Function EnumerateChildWindows(ByVal hwnd As IntPtr, ByVal _
                                         childWindowFilter As EnumWindowsCallback, ByVal param As Integer) As Boolean
        Dim bResult As Boolean = EnumChildWindows(hwnd, childWindowFilter, param)
        Return bResult
    End Function

    ' Puts the titles of hwnd's child windows into ListBox1
    Private Sub EnumWindowProc(ByVal hwnd As IntPtr)
        EnumerateChildWindows(hwnd, AddressOf AppChildFilter, 0)
    End Sub

    ' The user32 functions that the window calls
    Private Declare Function EnumChildWindows Lib "user32" (ByVal hWndParent As IntPtr, ByVal lpEnumFunc As EnumWindowsCallback, ByVal lParam As Integer) As Boolean
    Private Declare Function GetWindowTextLength Lib "user32" (ByVal hWnd As IntPtr) As Integer
    Private Declare Function GetWindowText Lib "user32" (ByVal hWnd As IntPtr, ByVal lpString As String, ByVal cch As Integer) As Integer
    Private Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    Private Declare Function GetDesktopWindow Lib "user32" () As IntPtr
    Private Declare Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function SetCursorPos Lib "user32" (ByVal X As Integer, ByVal Y As Integer) As Boolean
    Private Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As IntPtr)

    ' find the parent form for the current application's exe file
    Private Sub FindParentForm(ByVal hWnd As IntPtr)
    End Sub

    Private Function AppChildFilter(ByVal hWnd As IntPtr, ByVal int32 As Integer) As Boolean
        'Get the text length
        Dim sSize As Integer = GetWindowTextLength(hWnd)
        'if we don't have the text quit and look for another
        If sSize = 0 Then Return True
        Dim strappmainwindowname As String = New String(vbNullChar, sSize)
        GetWindowText(hWnd, strappmainwindowname, sSize + 1)

        ListBox1.Items.Add(strappmainwindowname)

        'return true to keep this function recursing *all* windows
        Return True
    End Function
#End Region
    Public Sub EncryptData()
        Dim data As String = dattdyTextBox.Text
        Dim encData_byte() As Byte
        encData_byte = System.Text.Encoding.UTF8.GetBytes(data)
        Dim encodedData As String
        encodedData = Convert.ToBase64String(encData_byte)
        dattdyTextBox.Text = encodedData.ToString
    End Sub

    Public Sub savethedatoday()
        Call EncryptData()
        Dim rk As RegistryKey
        rk = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Christmas Link Player\\Date", True)
        If rk Is Nothing Then
            rk = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Christmas Link Player\\Date")
        End If
        rk.SetValue("lstdateis", dattdyTextBox.Text.ToString)
        rk.Close()
    End Sub

    Public Sub decryptdate()
        Dim b() As Byte = Convert.FromBase64String(datusedTextBox.Text.ToString)
        datusedTextBox.Text = System.Text.Encoding.UTF8.GetString(b)
    End Sub


    Public Sub checklstdateused()
        Dim val As String
        Dim regKey As Microsoft.Win32.RegistryKey

        ' Open Reg Key
        regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Christmas Link Player\\Date", False)
        If regKey Is Nothing Then Exit Sub
        val = regKey.GetValue("lstdateis", 0).ToString
        datusedTextBox.Text = val.ToString
        Call decryptdate()
        regKey.Close()
        If dattdyTextBox.Text.ToString = datusedTextBox.Text.ToString Then
            Call OrderKyMenuItem1.PerformClick()
            MsgBox("Christmas Link Player has already been used today!" + Chr(13) + "Order online now to get unlimited program access.", MsgBoxStyle.Information)
            End
        End If
        If val = "" Then Exit Sub
        If val = "0" Then Exit Sub
    End Sub
    ' Opens a page in the desktop's browser; on Unix that is xdg-open
    Public Shared Sub openpage(ByVal url As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", url)
        Else
            Process.Start(url)
        End If
    End Sub
    Public Sub wndwtest()
        Dim strtpth As String = System.Windows.Forms.Application.StartupPath.ToString

        If strtpth.ToString.Contains("x86").ToString = True Then
            wnvrsn.Text = "64".ToString
        Else
            wnvrsn.Text = "32".ToString
        End If
    End Sub
    Public Sub stprrmissions()
        ' Folder permissions are Windows ACLs; a platform without them has nothing to set
        If Environment.OSVersion.Platform = PlatformID.Unix Then Exit Sub
        Dim dirpath As String = "C:\Program Files\Christmas Link Player"
        If wnvrsn.Text.ToString = "64".ToString Then
            dirpath = "C:\Program Files (x86)\Christmas Link Player"
        End If
        Dim directoryName As String = dirpath.ToString
        Dim dInfo As New IO.DirectoryInfo(directoryName)
        Dim dSecurity As New System.Security.AccessControl.DirectorySecurity(directoryName, System.Security.AccessControl.AccessControlSections.All)

        dSecurity.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule("Users", System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.InheritanceFlags.ContainerInherit Or System.Security.AccessControl.InheritanceFlags.ObjectInherit, System.Security.AccessControl.PropagationFlags.None, System.Security.AccessControl.AccessControlType.Allow))

        dInfo.SetAccessControl(dSecurity)

    End Sub
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        openpage("https://www.amazon.com/b?_encoding=UTF8&tag=YOUR-AFFILIATE-TAG&linkCode=ur2&linkId=YOUR-LINK-ID&camp=1789&creative=9325&node=172282")

        Call wndwtest()
        Call stprrmissions()
        Me.descripContextMenuStrip.Visible = False
        Me.linksContextMenuStrip.Visible = False
        frsttop = linksListBox.Top
        frstheight = linksListBox.Height
        Call populatlnkslist()
        System.Threading.Thread.Sleep(400)

        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 40

        Call populatdesclist()
        System.Threading.Thread.Sleep(400)


        Call populatsecslist()
        System.Threading.Thread.Sleep(400)
        Call populathrminsecs()

        System.Threading.Thread.Sleep(400)


        Dim pt As Point = Me.PointToClient(Cursor.Position)
        theXBox.Text = pt.X
        theYBox.Text = pt.Y
        If IO.File.Exists("Descs.txt") = False Then
            IO.File.Create("Descs.txt")
        End If
        If IO.File.Exists("Links.txt") = False Then
            IO.File.Create("Links.txt")
        End If
        If IO.File.Exists("Secs.txt") = False Then
            IO.File.Create("Secs.txt")
        End If
        If IO.File.Exists("Time.txt") = False Then
            IO.File.Create("Time.txt")
        End If
        If Me.linksListBox.Items.Count > 0 Then linksListBox.SetSelected(0, True)
        Call populattimlist()
        System.Threading.Thread.Sleep(200)
        If wnvrsn.Text = "32" Then
            If IO.Directory.Exists("C:\Program Files\Mozilla Firefox") = False Then
                MsgBox("Mozilla Firefox not installed! You must " + Chr(13) + "install Mozilla Firefox with Adblock plus first!", MsgBoxStyle.Exclamation)
            End If
        End If
        If wnvrsn.Text = "64" Then
            If IO.Directory.Exists("C:\Program Files (x86)\Mozilla Firefox") = False Then
                MsgBox("Mozilla Firefox not installed! You must " + Chr(13) + "install Mozilla Firefox with Adblock plus first!", MsgBoxStyle.Exclamation)
            End If
        End If


    End Sub

    Public Sub checkforuser()

        Dim uname As String
        Dim rk As RegistryKey
        rk = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Christmas Link Player\\Username", False)
        If rk Is Nothing Then
            Dim sFilePath As String = "http://www.vendor.example/ChristmasLinkPlayer.html"
            Dim msg As Object =
"No program key found! Are you sure you want to" & Chr(13) &
"continue unregistered? You can register online instantly."
            Dim ttle As Object = "Continue Unregistered?"
            Dim Style, Response As Object

            Style = MsgBoxStyle.YesNo

            Response = MsgBox(msg, Style, ttle)
            If Response = MsgBoxResult.No Then
                ' User chose No.
                openpage(sFilePath)
            End If
            MsgBox("Christmas Link Player will terminate in 10 minutes after starting when Christmas Link Player is unregistered.")
            Exit Sub
        End If
        uname = rk.GetValue("v6z8xooy4qqz", 0).ToString()
        rk.Close()
        Dim rgvl As String = uname.ToString & ".txt"
        Me.localregval.Text = ""
        localregval.Text = rgvl
        If uname = "" Then Exit Sub
        If uname = "0" Then Exit Sub


        Call remotelookup()
    End Sub
    Public Sub remotelookup()
        Dim PrePath As String = "http://www.vendor.example/".ToString
        On Error GoTo L0

        Dim remfilepath As String = localregval.Text
        Dim url As String = PrePath.ToString + remfilepath.ToString

        Dim localfilepath As String = "C:\Program Files\Christmas Link Player\" + remfilepath.ToString
        If wnvrsn.Text.ToString = "64".ToString Then
            localfilepath = "C:\Program Files (x86)\Christmas Link Player\" + remfilepath.ToString
        End If
        Dim request As HttpWebRequest = CType(System.Net.HttpWebRequest.Create(url), HttpWebRequest)
        Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
        Dim receiveStream As Stream = response.GetResponseStream()
        Dim arr(100000) As Byte
        Dim count As Integer = arr.Length
        Dim Totalcount As Integer = 0
        'Loop starts 
        While (count > 0)
            Dim readCount = receiveStream.Read(arr, Totalcount, count) 'reading stream
            If (readCount = 0) Then 'base condition for stoping loop
                Exit While
            End If
            Totalcount += readCount 'increasing count for geting total filesize
            count -= readCount
        End While
        'Loop ends 
        Dim Outer As New System.IO.FileStream(localfilepath.ToString, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write) 'creating empty file to save data
        Outer.Write(arr, 0, Totalcount) 'writing data to file
        receiveStream.Close() 'closing Stream
        Outer.Close() 'closing available file on disk
        paidBox.CheckState = CheckState.Checked
        Exit Sub
L0:
        Err.Clear()

    End Sub
    Public Sub compareips()

        Dim ipvl3 As String
        Dim ipspth As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text.ToString = "64".ToString Then
            ipspth = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        Dim sr1 As New IO.StreamReader(ipspth + localregval.Text.ToString)
        Dim iptest As String = ipaddrssTextBox.Text
        iptest = Replace(iptest, ".", "")
        Dim tstvl3 As Long = iptest

        While sr1.EndOfStream = False

            ipvl3 = sr1.ReadLine
            ipvl3 = Replace(ipvl3, ".", "")
            Dim inv3 As Long = ipvl3
            If inv3 = tstvl3 Then
                Me.paidBox.CheckState = CheckState.Checked
                sr1.Close()
                Exit Sub
            End If

            sr1.ReadLine()

        End While
        sr1.Close()
        System.Diagnostics.Process.Start("shutdown", "-l -t 00")
    End Sub
    Public Sub getipaddress()
        Dim myipaddr As String
        Dim wc As New WebClient
        wc.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR1.0.3705;)")
        Dim myipstring As String = "http://checkip.dyndns.org/"
        Dim data As IO.Stream
        Dim proxy = System.Net.WebRequest.GetSystemWebProxy()
        proxy.Credentials = CredentialCache.DefaultNetworkCredentials
        wc.Proxy = proxy
        Try
            data = wc.OpenRead(myipstring)
        Catch ex As Exception
            MsgBox("open url " & ex.Message)
            Exit Sub
        End Try
        Dim reader As New IO.StreamReader(data)
        Dim ipaddr As String = reader.ReadToEnd()
        data.Close()
        reader.Close()
        ipaddr = ipaddr.Replace("<html><head><title>Current IP Check</title></head><body>", "").Replace("</body></html>", "").ToString
        ipaddr = ipaddr.Replace("Current IP Address:", "")
        ipaddrssTextBox.Text = ipaddr
        Call compareips()

    End Sub

    Public Sub populattimlist()
        Dim PthFile As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            PthFile = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        Dim strmrd As New StreamReader(PthFile + "Time.txt")
        Dim intr As Integer
        intr = Me.linksListBox.Items.Count
        Dim c As Integer = 0
        While strmrd.EndOfStream = False
            Dim cv As String = strmrd.ReadLine
            c = c + 1
            Me.dechrsListBox.Items.Add(cv)


        End While
        strmrd.Close()
    End Sub
    Public Sub timload() Handles minitButton.Click
        Dim PthFile As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            PthFile = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        Dim strmrd As StreamReader
        Dim intr As Integer
        dechrsListBox.Items.Clear()
        intr = 0
        strmrd = New StreamReader(PthFile & "Time.txt")
        dechrsListBox.Items.Clear()
        Dim c As Integer = 0
        While intr <> Me.secsListBox.Items.Count
            Dim iv As Integer = Me.secsListBox.Items(intr)
            If iv < 3600 Then
                Dim dvalue As Double
                Dim devalue As Double

                devalue = iv / 60

                dvalue = System.Math.Round(devalue, 2)
                dechrsListBox.Items.Add(dvalue.ToString + " mins")

            ElseIf iv >= 3600 Then
                Dim howmanyhrs As Double
                howmanyhrs = iv / 3600
                If howmanyhrs Mod 1 <> 0 Then
                    Dim rd As Double = System.Math.Round(howmanyhrs, 2)
                    dechrsListBox.Items.Add(rd.ToString + " hrs")

                End If

            End If

            intr += 1
        End While
    End Sub
    Public Sub populathrminsecs()
        Dim thPath As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            thPath = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        If IO.File.Exists(thPath + "hrmnsec.txt") = True Then
            Dim strmrd As New StreamReader(thPath & "hrmnsec.txt")
            hrsminsecsListBox.Items.Clear()
            Dim c As Integer = 0
            Dim intr As Integer
            intr = Me.linksListBox.Items.Count
            While strmrd.EndOfStream = False
                Dim cv As String = strmrd.ReadLine
                c = c + 1

                Me.hrsminsecsListBox.Items.Add(cv)
            End While
            strmrd.Close()
        End If
    End Sub
    Public Sub populatlnkslist()

        Dim LPath As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            LPath = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        If IO.File.Exists(LPath + "Links.txt") = True Then
            Dim strmrd As New IO.StreamReader(LPath + "Links.txt")
            linksListBox.Items.Clear()
            Dim c As Integer = 0

            While strmrd.EndOfStream = False
                Dim cv As String
                c = c + 1
                Me.cntListBox.Items.Add(c.ToString)
                cv = strmrd.ReadLine
                Me.linksListBox.Items.Add(cv)
            End While
            strmrd.Close()
        End If
    End Sub

    Public Sub populatdesclist()
        Dim PthFile As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            PthFile = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        Dim strmrd As New StreamReader(PthFile + "Descs.txt")
        descListBox.Items.Clear()
        Dim c As Integer = 0
        Dim intr As Integer
        intr = Me.linksListBox.Items.Count
        While strmrd.EndOfStream = False
            Dim cv As String = strmrd.ReadLine
            c = c + 1

            Me.descListBox.Items.Add(cv)
        End While
        strmrd.Close()
    End Sub
    Public Sub populatsecslist()
        Dim fhpth As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            fhpth = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        If IO.File.Exists(fhpth + "Secs.txt") = True Then
            Dim strmrd As New IO.StreamReader(fhpth + "Secs.txt")
            secsListBox.Items.Clear()
            Dim c As Integer = 0
            Dim intr As Integer
            intr = Me.linksListBox.Items.Count
            While strmrd.EndOfStream = False
                Dim cv As String = strmrd.ReadLine
                c = c + 1


                Me.secsListBox.Items.Add(cv)
            End While
            strmrd.Close()
        End If
    End Sub
    Public Sub loadhours() Handles hrsButton.Click

        Dim hpth As String = "C:\Program Files\Christmas Link Player\"
        If wnvrsn.Text = "64" Then
            hpth = "C:\Program Files (x86)\Christmas Link Player\"
        End If
        If IO.File.Exists(hpth + "Secs.txt") = True Then
            Dim strmrd As New StreamReader(hpth + "Secs.txt")
            Dim c As Integer = 0

            While Not strmrd.EndOfStream
                Dim cv As String = strmrd.ReadLine
                Dim theinteger As Integer
                theinteger = cv

                If theinteger < 60 Then
                    dechrsListBox.Items.Add(cv)


                ElseIf theinteger >= 60 And theinteger < 3600 Then
                    Dim theminsasflt As Double
                    theminsasflt = theinteger / 60
                    If theminsasflt.ToString.Contains(".") = True Then
                        Dim inval As Integer = InStr(theminsasflt, ".")
                        inval = inval - 1
                        Dim secsintgr As Integer
                        Dim extractminstr As String = Strings.Left(theminsasflt, inval)

                        secsintgr = theinteger - (CInt(extractminstr) * 60)
                        dechrsListBox.Items.Add(extractminstr + ":" + secsintgr.ToString)
                        Application.DoEvents()
                    ElseIf theminsasflt.ToString.Contains(".") = False Then
                        dechrsListBox.Items.Add(theminsasflt + ":00")
                        Application.DoEvents()
                    End If

                End If

                If theinteger >= 3600 Then
                    Dim hrsasflt As Double
                    Dim thehrsasstr As String
                    hrsasflt = theinteger / 3600
                    thehrsasstr = hrsasflt.ToString
                    If thehrsasstr.Contains(".") = True Then
                        Dim inval As Integer = InStr(thehrsasstr, ".")
                        inval = inval - 1
                        Dim extracthrstr As String = Strings.Left(thehrsasstr, inval)
                        Dim secsleft As Integer = theinteger - (CInt(extracthrstr) * 3600)
                        Dim minsasstr As String
                        If secsleft > 60 Then


                            dechrsListBox.Items.Add(extracthrstr + ":" + secsleft.ToString)
                        ElseIf secsleft = 0 Then
                            dechrsListBox.Items.Add(extracthrstr)
                        ElseIf secsleft < 60 Then

                            dechrsListBox.Items.Add(extracthrstr + "::00" + secsleft.ToString)
                            Application.DoEvents()
                        Else
                            Dim theflt As Double
                            theflt = secsleft / 60
                            minsasstr = theflt.ToString
                            If minsasstr.Contains(".") = True Then

                                Dim inval2 As Integer = InStr(minsasstr, ".")
                                inval2 = inval2 - 1
                                Dim secsintgr As Integer
                                Dim extractminstr As String = Strings.Left(minsasstr, inval2)
                                secsintgr = theinteger - (extracthrstr * 3600) - (CInt(extractminstr) * 60)

                                If secsintgr > 60 Then


                                    dechrsListBox.Items.Add(extracthrstr + ":" + extractminstr + ":" + secsintgr.ToString)
                                End If

                                If minsasstr.Contains(".") = False Then

                                    dechrsListBox.Items.Add(extracthrstr + ":" + extractminstr)
                                End If

                                If secsintgr = 0 Then
                                    dechrsListBox.Items.Add(extracthrstr + ":" + extractminstr + ":00")

                                ElseIf secsintgr < 60 Then
                                    dechrsListBox.Items.Add(extracthrstr + ":" + extractminstr + ":" + secsintgr.ToString)

                                End If

                            End If

                        End If
                    End If
                End If
                c = c + 1
            End While
        End If
    End Sub

    Private Sub PreviewToolStripMenuItm_Click(sender As System.Object, e As System.EventArgs)
        If Me.linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim nfrm As preview
        Dim thvl As String = linksListBox.SelectedItem.ToString
        If Strings.Left(thvl, 3) <> "htt" Then
            MsgBox("Not a valid link", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        nfrm = New preview()
        nfrm.Show()
        nfrm.Web1.Navigate(thvl)
    End Sub
    Public Sub wb_click(sender As Object, e As System.EventArgs)
        MsgBox("Web1")
    End Sub
    Private Sub txtTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTime.TextChanged
        If loadTimer.Enabled = True Then Exit Sub
        Dim lnk2 As String
        Dim time31 As String = txtTime.Text
        lnk2 = "http://www.vendor.example/ChristmasLinkPlayer.html"
        Dim Tagmatch1 As Integer = time31
        If Tagmatch1 = 5 Then Call checkforuser()
        If Tagmatch1 >= 10 And paidBox.CheckState = CheckState.Checked Then
            Me.Timer1.Stop()
            Me.Timer1.Enabled = False

        End If
        If Tagmatch1 = 600 And paidBox.CheckState = CheckState.Unchecked Then
            MsgBox("Sorry, time is expired. Buy now online" & Chr(13) & "to use Christmas Link Player without limitations.")


        End If
        If Tagmatch1 = 620 And paidBox.CheckState = CheckState.Unchecked Then openpage(lnk2)
        If Tagmatch1 >= 630 And paidBox.CheckState = CheckState.Unchecked Then
            End
        End If
    End Sub
End Class
