Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a date from the page text in WebDateBrowser and compares its day and year with the
    ''' local clock. On a mismatch, End stops the whole program at once.
    ''' </summary>
    Public Sub cheksystemdate()
        Dim bodi As String = WebDateBrowser.Document.Body.OuterText.ToString()
        bodi = Trim(bodi)
        Dim startpoint As Integer
        Dim nu, nu1, datetxt As String
        Dim leinu, leinu1 As Integer
        Dim yeartxt As String
        Dim leinimp As Integer
        Dim nimp As String
        leinimp = Len(bodi)
        startpoint = InStr(bodi, " ")
        startpoint = startpoint - 1
        leinimp = leinimp - startpoint - 1
        nimp = Strings.Right(bodi, leinimp)
        ' The year is the last four characters of the trimmed page text, so trailing text after
        ' the year makes every comparison fail.
        yeartxt = Strings.Right(bodi, 4)
        Dim ypoint As Integer
        ypoint = InStr(bodi, ":")
        datetxt = Strings.Left(bodi, leinimp - ypoint) + " " + yeartxt.ToString()
        Dim spotin As Integer
        spotin = InStr(datetxt, " ")
        leinu = Len(datetxt.ToString)
        leinu = leinu - spotin
        ' nu is datetxt after its first space. It is shown in dattdyTextBox as it is.
        nu = Strings.Right(datetxt, leinu)
        Dim colsum, dspt As Integer
        colsum = InStr(nu, " ")
        leinu1 = Len(nu)
        leinu1 = leinu1 - colsum
        ' nu1 is the word between the first and second spaces of nu. It is taken as the day of the
        ' month.
        nu1 = Strings.Right(nu, leinu1)
        dspt = InStr(nu1, " ")
        ' If nu has no second space, dspt is 0 and Strings.Left gets -1, which throws
        ' ArgumentException.
        nu1 = Strings.Left(nu1, dspt - 1)
        dattdyTextBox.Text = nu.ToString()
        Dim dayof As String = Today.Date.Day().ToString()
        ' This is a string comparison. Today's day has no leading zero, so "05" from the page does
        ' not match "5".
        If nu1.ToString() <> dayof.ToString() Then
            MsgBox("What day is it?")
            End
        End If
        Dim yrof As String
        If Strings.Right(Date.Today.Year.ToString(), 4).ToString() <> yeartxt.ToString() Then
            yrof = Date.Today.Year.ToString()
            MsgBox("What year is it?")
            End
        End If
    End Sub
    ''' <summary>
    ''' positnTextBox is a counter driven by posTimer. The sequence 0, 1, 2 and back to 0 samples
    ''' the cursor on every second tick. CInt throws on empty or non-numeric text.
    ''' </summary>
    Private Sub positnTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles positnTextBox.TextChanged
        Dim val01 As Integer = CInt(positnTextBox.Text)
        If val01 = 1 Then
            Dim vartip As Point
            ' The cursor position is converted to form-client coordinates, so the values depend on
            ' where the form sits on screen.
            vartip = PointToClient(Cursor.Position)

            theXBox.Text = vartip.X
            theYBox.Text = vartip.Y


        End If
        If val01 = 2 Then
            ' Resetting the text raises TextChanged again with 0, which matches neither branch.
            positnTextBox.Text = "0"
        End If
    End Sub
    Private Sub posTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles posTimer.Tick
        positnTextBox.Text = (CInt(positnTextBox.Text) + 1)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        txtTime.Text = (CInt(txtTime.Text) + 1)

    End Sub

    ''' <summary>
    ''' Only one adlink form may be open. It is found by its Name.
    ''' </summary>
    Private Sub AddIT(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddItemToolStripMenuItem.Click
        Dim frmitem As FormCollection = Application.OpenForms()
        Dim fr As Form

        For Each fr In frmitem
            If fr.Name = "adlink" Then
                MsgBox("Add Link form is already open")
                Exit Sub
            End If
        Next
        ' Without a licence both answers leave the method, so adlink is never opened. Answering No
        ' also opens the order menu item.
        If paidBox.CheckState = CheckState.Unchecked Then
            Dim prmt As String
            Dim hdr As String
            Dim btns As MsgBoxStyle
            Dim rtrn As MsgBoxResult
            prmt = "You must purchase Christmas Link Player" + vbCr + "online to access this feature. Continue without" + vbCr + "being to access this feature and other features?"
            hdr = "Continue without full program access?"
            btns = vbYesNo
            rtrn = MsgBox(prmt, btns, hdr)
            If rtrn = vbNo Then
                OrderKyMenuItem1.PerformClick()
                Exit Sub
            ElseIf rtrn = vbYes Then
                Exit Sub
            End If
        End If
        Dim showie = New adlink
        showie.Show()



    End Sub
    Private Sub shwlnks(ByVal sender As Object, ByVal e As System.EventArgs)
        linksListBox.Visible = True
    End Sub
    Private Sub hidelnks(ByVal sender As Object, ByVal e As System.EventArgs)
        linksListBox.Visible = False
    End Sub

    ''' <summary>
    ''' All six list boxes hold one row per link at the same index. Removal must hit every box at
    ''' one index to keep them aligned.
    ''' </summary>
    Private Sub RemoveSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveSelectedToolStripMenuItem.Click, RemovemouseMenuItem.Click, RemoveSelectedDescToolStripMenuItem.Click
        If paidBox.CheckState = CheckState.Unchecked Then
            Dim prmt As String
            Dim hdr As String
            Dim btns As MsgBoxStyle
            Dim rtrn As MsgBoxResult
            prmt = "You must purchase Christmas Link Player" + vbCr + "online to access this feature. Continue without" + vbCr + "being to access this feature and other features?"
            hdr = "Continue without full program access?"
            btns = vbYesNo
            rtrn = MsgBox(prmt, btns, hdr)
            If rtrn = vbNo Then
                OrderKyMenuItem1.PerformClick()
                Exit Sub
            ElseIf rtrn = vbYes Then
                Exit Sub
            End If
        End If
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim rmvprmt As String
        Dim indxin As Integer
        Dim indxcnt As Integer
        Dim rmvhdr As String
        Dim rmvbtns As MsgBoxStyle
        Dim rmvrtrn As MsgBoxResult
        rmvprmt = "Are you sure you want to remove the selected link?"
        rmvhdr = "Remove selected link?"
        rmvbtns = vbYesNo
        rmvrtrn = MsgBox(rmvprmt, rmvbtns, rmvhdr)
        If rmvrtrn = vbNo Then
            Exit Sub
        End If


        indxin = linksListBox.SelectedIndex
        indxcnt = linksListBox.SelectedIndex

        ' Afterwards the previous row is selected, or row 0. Removing row 3 selects row 2. If the
        ' last remaining link is removed, setting index 0 on an empty list throws
        ' ArgumentOutOfRangeException.
        If indxcnt <> 0 Then
            indxcnt = indxcnt - 1
        End If

        cntListBox.Items.RemoveAt(indxin)
        dechrsListBox.Items.RemoveAt(indxin)

        System.Threading.Thread.Sleep(200)
        descListBox.Items.RemoveAt(indxin)

        System.Threading.Thread.Sleep(200)
        hrsminsecsListBox.Items.RemoveAt(indxin)


        System.Threading.Thread.Sleep(200)
        linksListBox.Items.RemoveAt(indxin)

        System.Threading.Thread.Sleep(200)
        secsListBox.Items.RemoveAt(indxin)

        System.Threading.Thread.Sleep(200)
        cntListBox.Items.Clear()

        ' The save methods read from the list boxes, so they must run before the boxes are cleared
        ' below.
        savdesclst()
        savhrminsec()
        savlst()
        savsecslst()
        savtimlst()
        linksListBox.Items.Clear()
        dechrsListBox.Items.Clear()
        descListBox.Items.Clear()
        hrsminsecsListBox.Items.Clear()
        secsListBox.Items.Clear()
        populatlnkslist()
        populatdesclist()
        populattimlist()
        populathrminsecs()
        Me.populatsecslist()
        linksListBox.SelectedIndex = indxcnt
    End Sub
    ''' <summary>
    ''' Writes one link per line. OpenMode.Output truncates the file, and FreeFile supplies an
    ''' unused file number.
    ''' </summary>
    Public Sub savlst()
        If linksListBox.Items.Count = 0 Then
            Exit Sub
        End If

        If Not File.Exists("Links.txt") Then
            File.Create("Links.txt").Close()
        End If
        Dim file1 As Integer = FreeFile()

        FileOpen(file1, "Links.txt", OpenMode.Output)

        For Each lnkz In linksListBox.Items
            PrintLine(file1, lnkz.ToString)
        Next

        FileClose(file1)
    End Sub
    Public Sub savdesclst()
        ' This is gated on the link count, not the description count. The save is skipped whenever
        ' there are no links.
        If linksListBox.Items.Count = 0 Then
            Exit Sub
        End If

        If Not File.Exists("Descs.txt") Then
            File.Create("Descs.txt").Close()
        End If
        Dim file3 As Integer = FreeFile()

        FileOpen(file3, "Descs.txt", OpenMode.Output)

        For Each desc In descListBox.Items
            PrintLine(file3, desc.ToString)
        Next

        FileClose(file3)
    End Sub
    Public Sub savsecslst()
        If linksListBox.Items.Count = 0 Then
            Exit Sub
        End If

        If Not File.Exists("Secs.txt") Then
            File.Create("Secs.txt").Close()
        End If
        Dim file5 As Integer = FreeFile()

        FileOpen(file5, "Secs.txt", OpenMode.Output)

        For Each sec In secsListBox.Items
            PrintLine(file5, sec.ToString)
        Next

        FileClose(file5)
    End Sub
    ''' <summary>
    ''' Time.txt is written from dechrsListBox.
    ''' </summary>
    Public Sub savtimlst()
        If linksListBox.Items.Count = 0 Then
            Exit Sub
        End If

        If Not File.Exists("Time.txt") Then
            File.Create("Time.txt").Close()
        End If
        Dim file7 As Integer = FreeFile()

        FileOpen(file7, "Time.txt", OpenMode.Output)

        For Each tim In dechrsListBox.Items
            PrintLine(file7, tim.ToString)
        Next

        FileClose(file7)
    End Sub
    ''' <summary>
    ''' hrmnsec.txt is written from hrsminsecsListBox, as savtimlst writes Time.txt.
    ''' </summary>
    Public Sub savhrminsec()
        If linksListBox.Items.Count = 0 Then
            Exit Sub
        End If

        If Not File.Exists("hrmnsec.txt") Then
            File.Create("hrmnsec.txt").Close()
        End If
        Dim file9 As Integer = FreeFile()

        FileOpen(file9, "hrmnsec.txt", OpenMode.Output)

        For Each hms In hrsminsecsListBox.Items
            PrintLine(file9, hms.ToString)
        Next

        FileClose(file9)
    End Sub
    Private Sub Prevwsellnk(ByVal sender As Object, ByVal e As System.EventArgs) Handles IEshllMenuItem.Click
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim pvldr1 As String
        Dim imvprvw As preview
        Dim wrnglnk As String


        pvldr1 = linksListBox.SelectedItem.ToString
        ' Links containing "watch?v=" are rewritten to the "v/" form before they are previewed.
        If pvldr1.Contains("watch?v=") Then
            pvldr1 = pvldr1.Replace("watch?v=", "v/")
        End If

        wrnglnk = Strings.Left(pvldr1, 3)
        ' Only the first three characters are checked, so both http and https links pass.
        If wrnglnk <> "htt" Then
            MsgBox("Not a valid link", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        imvprvw = New preview()
        imvprvw.Show()
        imvprvw.Web1.Navigate(pvldr1)

    End Sub

    Private Sub PreviewItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles IEViewToolStripMenuItem.Click
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim pvldr1 As String
        Dim imvprvw As preview
        Dim wrnglnk As String
        pvldr1 = linksListBox.SelectedItem.ToString
        If pvldr1.Contains("watch?v=") Then
            pvldr1 = pvldr1.Replace("watch?v=", "v/")
        End If

        wrnglnk = Strings.Left(pvldr1, 3)
        If wrnglnk <> "htt" Then
            MsgBox("Not a valid link", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        imvprvw = New preview()
        imvprvw.Show()

        imvprvw.Web1.Navigate(pvldr1)


    End Sub

    Private Sub AddLink(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddLiToolStripMenuItem.Click, adlnkmouseMenu.Click
        Dim frmitem As FormCollection = Application.OpenForms()
        Dim fr As Form
        For Each fr In frmitem
            If fr.Name = "adlink" Then
                MsgBox("Add Link form is already open")
                Exit Sub
            End If
        Next
        If paidBox.CheckState = CheckState.Unchecked Then
            Dim prmt As String
            Dim hdr As String
            Dim btns As MsgBoxStyle
            Dim rtrn As MsgBoxResult
            prmt = "You must purchase Christmas Link Player" + vbCr + "online to access this feature. Continue without" + vbCr + "being to access this feature and other features?"
            hdr = "Continue without full program access?"
            btns = vbYesNo
            rtrn = MsgBox(prmt, btns, hdr)
            If rtrn = vbNo Then
                OrderKyMenuItem1.PerformClick()
                Exit Sub
            ElseIf rtrn = vbYes Then
                Exit Sub
            End If
        End If
        Dim showie = New adlink
        showie.Show()


    End Sub
    ''' <summary>
    ''' Removes the row from the links, descriptions and seconds lists only, and saves only those
    ''' three files.
    ''' </summary>
    Private Sub RemoveLinkDescSecs(ByVal sender As Object, ByVal e As System.EventArgs)
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim inden As Integer
        inden = linksListBox.SelectedIndex
        linksListBox.Items.RemoveAt(inden)
        descListBox.Items.RemoveAt(inden)
        secsListBox.Items.RemoveAt(inden)

        savlst()
        savdesclst()
        savsecslst()

    End Sub
    Private Sub editlink(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdtLinkToolStripMenuItem.Click
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim inden As Integer
        ' The Editor gets the row index as text in nmbrTextBox. TextBox1 is filled after Show, so
        ' it is set after the form has loaded.
        Dim tofrm As New Editor
        inden = linksListBox.SelectedIndex
        tofrm.nmbrTextBox.Text = inden.ToString
        tofrm.Show()
        tofrm.TextBox1.Text = linksListBox.Items(inden)

    End Sub

    Private Sub playselectedinfirefox(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviewToolStripMenuItem1.Click, PlayToolStripMenuItem.Click, PlaymouseMenuItem.Click, FirefoxViewToolStripMenuItem.Click
        ' wnvrsn must be "32" or "64". Any other value skips the Firefox check here, and no
        ' browser is launched below.
        If wnvrsn.Text = "32" Then
            Dim focsrch As Boolean = Directory.Exists("C:\Program Files\Mozilla Firefox")
            If focsrch = False Then
                MsgBox("Mozilla Firefox not installed! You must " + vbCr + "install Mozilla Firefox with Adblock plus first!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If wnvrsn.Text = "64" Then
            Dim focsrch As Boolean = Directory.Exists("C:\Program Files (x86)\Mozilla Firefox")
            If focsrch = False Then
                MsgBox("Mozilla Firefox not installed! You must " + vbCr + "install Mozilla Firefox with Adblock plus first!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' The replay and play-all checks apply only while repeatTimer is running.
        If replayCheckBox.CheckState = CheckState.Checked And repeatTimer.Enabled = True Then
            MsgBox("Replay checkbox must be unchecked to continue.")
            Exit Sub
        End If
        If plyallCheckBox.CheckState = CheckState.Checked And repeatTimer.Enabled = True Then
            MsgBox("Play all checkbox must be unchecked to continue.")
            Exit Sub
        End If
        Dim porcs() As Process = Process.GetProcessesByName("firefox")

        Dim pvw As Process

        For Each pvw In porcs
            If pvw.ProcessName = "firefox" Then
                Exit For
            End If
        Next
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim pvldr1 As String
        Dim prpstr As String
        Dim wrnglnk As String
        pvldr1 = linksListBox.SelectedItem.ToString
        If pvldr1.Contains("watch?v=") Then
            pvldr1 = pvldr1.Replace("watch?v=", "v/")
        End If
        wrnglnk = Strings.Left(pvldr1, 3)
        If wrnglnk <> "htt" Then
            MsgBox("Not a valid link", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If wnvrsn.Text = "32" Then
            ' Double quotes are stripped from the link so it cannot end the quoted argument early.
            prpstr = """C:\Program Files\Mozilla Firefox\firefox.exe"" """ + pvldr1.Replace("""", "") + """"
            Shell(prpstr, AppWinStyle.NormalFocus)
        End If
        If wnvrsn.Text = "64" Then
            prpstr = """C:\Program Files (x86)\Mozilla Firefox\firefox.exe"" """ + pvldr1.Replace("""", "") + """"
            Shell(prpstr, AppWinStyle.NormalFocus)
        End If

        ' This blocks the UI thread for four seconds to give Firefox time to open before
        ' clickzilla runs.
        System.Threading.Thread.Sleep(4000)
        clickzilla()

    End Sub
    Private Sub dltselecteddescToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim inden As Integer
        inden = linksListBox.SelectedIndex
        ' The description is removed at the links index. This assumes the two lists are aligned.
        descListBox.Items.RemoveAt(inden)
        savdesclst()

    End Sub
    Private Sub editdesc(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdtSelectedToolStripMenuItem.Click
        If descListBox.SelectedIndex = -1 Then
            MsgBox("Description not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim inden As Integer
        Dim secfrm As New edtdesc
        inden = descListBox.SelectedIndex
        secfrm.nmbrTextBox.Text = inden.ToString
        secfrm.Show()
        secfrm.TextBox1.Text = descListBox.Items(inden)
    End Sub
    Private Sub editdescr(ByVal sender As Object, ByVal e As System.EventArgs) Handles edtdescmouseMenu.Click
        If descListBox.SelectedIndex = -1 Then
            MsgBox("Description not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim inden As Integer
        Dim secfrm As New edtdesc
        inden = descListBox.SelectedIndex
        secfrm.nmbrTextBox.Text = inden.ToString
        secfrm.Show()
        secfrm.TextBox1.Text = descListBox.Items(inden)

    End Sub
    Private Sub loadTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles loadTimer.Tick
        loadTxt.Text = (CInt(loadTxt.Text) + 1)

    End Sub
    ''' <summary>
    ''' loadTimer is a start delay. On its third tick it hands over to Timer1 and stops itself.
    ''' </summary>
    Private Sub loadTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles loadTxt.TextChanged
        If CInt(loadTxt.Text) = 3 Then
            Timer1.Enabled = True
            Timer1.Start()
            loadTimer.Stop()
            loadTimer.Enabled = False
        End If
    End Sub
    Private Sub dlyTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlyTextBox.TextChanged

    End Sub
    Private Sub fullShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles FllToolStripMenuItem.Click
        cntListBox.Height = Me.Height - 55

        dechrsListBox.Height = Me.Height - 55
        linksListBox.Height = Me.Height - 55
        descListBox.Height = Me.Height - 55
        secsListBox.Height = Me.Height - 55
        hrsminsecsListBox.Height = Me.Height - 55
        cntListBox.Top = 23
        dechrsListBox.Top = 23
        linksListBox.Top = 23
        descListBox.Top = 23
        hrsminsecsListBox.Top = 23
        secsListBox.Top = 23

    End Sub
    Private Sub halfShow(ByVal sender As Object, ByVal e As System.EventArgs)
        cntListBox.Top = Me.Height / 2
        linksListBox.Top = Me.Height / 2
        descListBox.Top = Me.Height / 2
        dechrsListBox.Top = Me.Height / 2

    End Sub
    ''' <summary>
    ''' The edtsecs form gets the row index as text. TextBox1 is filled after Show.
    ''' </summary>
    Private Sub editsecs(ByVal sender As Object, ByVal e As System.EventArgs) Handles edtsecsMenuItem.Click
        If secsListBox.SelectedIndex = -1 Then
            MsgBox("Seconds not selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim indxin As Integer = secsListBox.SelectedIndex
        Dim frmedtsec = New edtsecs()
        frmedtsec.nmbrTextBox.Text = indxin.ToString
        frmedtsec.Show()
        frmedtsec.TextBox1.Text = secsListBox.Items(indxin)
    End Sub
    Private Sub edittim(ByVal sender As Object, ByVal e As System.EventArgs) Handles edttimMenuItem.Click
        If dechrsListBox.SelectedIndex = -1 Then
            MsgBox("Time not selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim frmedttim = New edttim()
        frmedttim.nmbrBox.Text = dechrsListBox.SelectedIndex.ToString
        frmedttim.Show()
    End Sub
    Private Sub edithrminsec(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If hrsminsecsListBox.SelectedIndex = -1 Then
            MsgBox("Total time not selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim frmedthms = New edthrsminsecs()
        frmedthms.nmbrBox.Text = hrsminsecsListBox.SelectedIndex.ToString
        frmedthms.Show()
    End Sub
    ''' <summary>
    ''' Enter selects the first description holding the typed text, and through
    ''' linksListBox_SelectedIndexChanged its row in every list.
    ''' </summary>
    Private Sub finddesc(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FnToolStripMenuItem.KeyUp
        If e.KeyCode <> Keys.Enter Then Exit Sub
        For indx = 0 To descListBox.Items.Count - 1
            If descListBox.Items(indx).ToString.Contains(FnToolStripMenuItem.Text) Then
                linksListBox.SelectedIndex = indx
                Exit Sub
            End If
        Next
        MsgBox("Description not found", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub newfind(ByVal sender As Object, ByVal e As System.EventArgs) Handles FnToolStripMenuItem.Click
        FnToolStripMenuItem.SelectAll()
    End Sub
    ''' <summary>
    ''' Puts the lists back where the window opens with them, undoing Full and Section. The
    ''' designer gives all six the same top and height.
    ''' </summary>
    Private Sub firstShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrstMenuItem.Click
        For Each lst In {cntListBox, linksListBox, descListBox, hrsminsecsListBox, dechrsListBox, secsListBox}
            lst.Top = frsttop
            lst.Height = frstheight
        Next
    End Sub
    Private frsttop, frstheight As Integer
    ''' <summary>
    ''' Same removal flow as the other remove handler. The licence prompt, alignment and
    ''' save-before-clear rules apply equally.
    ''' </summary>
    Private Sub RemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemToolStripMenuItem.Click
        If paidBox.CheckState = CheckState.Unchecked Then
            Dim prmt As String
            Dim hdr As String
            Dim btns As MsgBoxStyle
            Dim rtrn As MsgBoxResult
            prmt = "You must purchase Christmas Link Player" + vbCr + "online to access this feature. Continue without" + vbCr + "being to access this feature and other features?"
            hdr = "Continue without full program access?"
            btns = vbYesNo
            rtrn = MsgBox(prmt, btns, hdr)
            If rtrn = vbNo Then
                OrderKyMenuItem1.PerformClick()
                Exit Sub
            ElseIf rtrn = vbYes Then
                Exit Sub
            End If
        End If
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim indx, indxcnt As Integer


        indx = linksListBox.SelectedIndex
        indxcnt = linksListBox.SelectedIndex
        If indxcnt <> 0 Then
            indxcnt = indxcnt - 1
        End If


        cntListBox.Items.RemoveAt(indx)

        dechrsListBox.Items.RemoveAt(indx)

        System.Threading.Thread.Sleep(200)
        descListBox.Items.RemoveAt(indx)

        System.Threading.Thread.Sleep(200)
        hrsminsecsListBox.Items.RemoveAt(indx)


        System.Threading.Thread.Sleep(200)
        linksListBox.Items.RemoveAt(indx)

        System.Threading.Thread.Sleep(200)
        secsListBox.Items.RemoveAt(indx)

        System.Threading.Thread.Sleep(200)
        cntListBox.Items.Clear()

        savdesclst()
        savhrminsec()
        savlst()
        savsecslst()
        savtimlst()
        linksListBox.Items.Clear()
        dechrsListBox.Items.Clear()
        descListBox.Items.Clear()
        hrsminsecsListBox.Items.Clear()
        secsListBox.Items.Clear()
        populatlnkslist()
        populatdesclist()
        populattimlist()
        populathrminsecs()
        Me.populatsecslist()
        linksListBox.SelectedIndex = indxcnt

    End Sub
    Private Sub copylink(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click
        If paidBox.CheckState = CheckState.Unchecked Then
            Dim prmt As String
            Dim hdr As String
            Dim btns As MsgBoxStyle
            Dim rtrn As MsgBoxResult
            prmt = "You must purchase Christmas Link Player" + vbCr + "online to access this feature. Continue without" + vbCr + "being to access this feature and other features?"
            hdr = "Continue without full program access?"
            btns = vbYesNo
            rtrn = MsgBox(prmt, btns, hdr)
            ' Here, unlike the other licence prompts, No opens the order menu item and then
            ' carries on to copy the link.
            If rtrn = vbNo Then
                OrderKyMenuItem1.PerformClick()
            End If
            If rtrn = vbYes Then
                Exit Sub
            End If
        End If
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Clipboard.SetText(linksListBox.SelectedItem.ToString)
    End Sub
    Private Sub linksListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles linksListBox.SelectedIndexChanged
        ' The index is saved before dechrsListBox is cleared, then applied to every list so all
        ' rows stay on one entry.
        Dim value01 As Integer = linksListBox.SelectedIndex
        ' With no rows in dechrsListBox the other lists are not synced.
        If dechrsListBox.Items.Count = 0 Then
            Exit Sub
        End If
        dechrsListBox.SelectedIndex = -1
        ' Setting an index equal to the current one raises no SelectedIndexChanged. This stops
        ' this handler and selectlinkindex from calling each other endlessly.
        linksListBox.SelectedIndex = value01
        cntListBox.SelectedIndex = value01
        descListBox.SelectedIndex = value01
        secsListBox.SelectedIndex = value01
        dechrsListBox.SelectedIndex = value01

        hrsminsecsListBox.SelectedIndex = value01

        If hrsminsecsListBox.Items.Count - 1 = linksListBox.SelectedIndex Then
            hrsminsecsListBox.SelectedIndex = value01
        End If

    End Sub

    ''' <summary>
    ''' Choosing a row in any other column selects the matching link, which through
    ''' linksListBox_SelectedIndexChanged selects that row in every list.
    ''' </summary>
    Private Sub selectlinkindex(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntListBox.SelectedIndexChanged,
        dechrsListBox.SelectedIndexChanged, dechrsListBox.TextChanged, descListBox.SelectedIndexChanged, hrsminsecsListBox.SelectedIndexChanged, secsListBox.SelectedIndexChanged
        linksListBox.SelectedIndex = CType(sender, ListBox).SelectedIndex

    End Sub

    ''' <summary>
    ''' Height / 16 is a Double rounded on assignment, while \ is integer division. For a form 800
    ''' high, each list is 50 high and its top is at 350.
    ''' </summary>
    Private Sub secondShow(ByVal sender As Object, ByVal e As System.EventArgs) Handles SectionMenuItem.Click
        linksListBox.Height = Me.Height / 16
        descListBox.Height = Me.Height / 16
        secsListBox.Height = Me.Height / 16
        dechrsListBox.Height = Me.Height / 16
        cntListBox.Height = Me.Height / 16
        hrsminsecsListBox.Height = Me.Height / 16
        cntListBox.Top = (Me.Height \ 2) - 50
        linksListBox.Top = (Me.Height \ 2) - 50
        descListBox.Top = (Me.Height \ 2) - 50
        secsListBox.Top = (Me.Height \ 2) - 50
        dechrsListBox.Top = (Me.Height \ 2) - 50
        hrsminsecsListBox.Top = (Me.Height \ 2) - 50

    End Sub


End Class
