' Adds a YouTube link to Form1's link list and records its page title. The add button checks the
' text, then appends and saves the link, then downloads the page into TextBox2; a failed download
' takes the link back out. On success it opens a scnds form for the new entry and triggers
' Button1. Button1 cuts the title out of TextBox2, filters it and appends it to Form1's
' description list before closing this form. Button2 pulls a length_seconds value from the same
' text into Form1's seconds list.
Imports System.Net

Public Class adlink
    Public myCaller As Form1
    
    ''' <summary>
    ''' A single double-quote character, stripped by Button2.
    ''' </summary>
    Const quotechar = """"

    Private Sub linkadButton_Click(sender As System.Object, e As System.EventArgs) Handles linkadButton.Click

        Dim re As String

        ' This runs before the empty check, so an empty box reports "not a YouTube link" instead.
        If TextBox1.Text.Contains("youtube") = False Then
            MsgBox("not a YouTube link")
            Exit Sub
        End If

        If TextBox1.Text = "" Then
            MsgBox("No link entered")
            Exit Sub
        End If
        Dim s As String = TextBox1.Text
        If Microsoft.VisualBasic.Left(s, 3) <> "htt" Then
            MsgBox("Not a valid link", vbExclamation)
            Exit Sub
        End If

        
        If Form1.linksListBox.Items.Contains(s) = True Then
            TextBox1.Text = ""
            MsgBox("Link already exists in list.")
            Exit Sub
        End If
        ' Stops a second click during the download; it is re-enabled only on failure, because
        ' success ends with this form closing.
        linkadButton.Enabled = False

        If Form1.linksListBox.Items.Contains(s) = False Then
            ' The link is added and saved before the page is fetched; the Catch below takes it
            ' out again when the download fails.
            Form1.linksListBox.Items.Add(Trim(s))
            Form1.savlst()
            Form1.linksListBox.Visible = True
        End If

        Dim fs As scnds

        Try

            Using client As New WebClient
                re = client.DownloadString(TextBox1.Text) 'returns the youtube page as a big string
                ' Button1 reads the title from the first "meta name=" tag, so a page without one fails here
                If re.Contains("meta name=") = False Then Throw New WebException("No title in the page")
                TextBox2.Text = re
            End Using
        Catch ex As Exception
            ' Removes the last entry, which is the link appended above as long as the list did not
            ' change in between.
            Form1.linksListBox.Items.RemoveAt(Form1.linksListBox.Items.Count - 1)
            Form1.savlst()
            linkadButton.Enabled = True
            MsgBox("Error downloading")
            Exit Sub

        End Try

        TextBox1.Text = ""
        Form1.savlst()

        Threading.Thread.Sleep(1500)

        fs = New scnds()
        fs.Show()
        ' Passes the new link's index: with 5 links after the append, nmbrBox gets "4".
        fs.nmbrBox.Text = (Form1.linksListBox.Items.Count - 1).ToString

        ' PerformClick runs Button1_Click at once on this thread, so the title is stored and this
        ' form closed before this handler returns.
        Button1.PerformClick()

        
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


        Me.Enabled = False

        Dim cleaned As String = ""
        Dim mystring As String
        Dim mystring2 As String
        Dim counter As Integer

        mystring = TextBox2.Text
        Dim depth As Integer
        Dim stringout As String
        Dim myAllowedChars As String

        ' Drops one leading character per pass until the text starts with "meta name="; the add
        ' button only gets here after checking that the page holds it.
        While Microsoft.VisualBasic.Left(mystring, 10) <> "meta name="
            Dim lenstr As Integer
            lenstr = Len(mystring)
            lenstr = lenstr - 1
            mystring = Microsoft.VisualBasic.Right(mystring, (lenstr))

            If Microsoft.VisualBasic.Left(mystring, 10) = "meta name=" Then
                TextBox2.Text = mystring
            End If

        End While
       

        Dim newstringlen As Integer

    
        newstringlen = Len(TextBox2.Text)
        mystring2 = TextBox2.Text
        ' Keeps all but the first 27 characters: a 100-character text leaves its last 73.
        newstringlen = newstringlen - 27
        mystring2 = Microsoft.VisualBasic.Right(TextBox2.Text, newstringlen)
        TextBox2.Text = mystring2
        ' Cuts at the first ">" and also drops the two characters before it: with ">" at position
        ' 30, Left keeps characters 1 to 28.
        depth = InStr(mystring2, ">")
        depth = depth - 2
        stringout = Microsoft.VisualBasic.Left(mystring2, depth)
        If stringout.Contains("&#39;") = True Then stringout = stringout.Replace("&#39;", "'")
        If stringout.Contains("&quot;") = True Then stringout = stringout.Replace("&quot;", "'")

        ' Only ASCII letters, digits, ">" and space survive, in order: "Rock & Roll!" becomes
        ' "Rock  Roll".
        myAllowedChars = "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ> "
        Dim MyChar As String
        
        For counter = 1 To Len(stringout)
            MyChar = Mid$(stringout, counter, 1)
            If InStr(myAllowedChars, MyChar) Then cleaned += (MyChar)
        Next counter

        TextBox2.Text = cleaned

        
        Form1.descListBox.Items.Add(Trim(TextBox2.Text))
        Form1.savdesclst()

        Application.DoEvents()
        ' DoEvents lets pending paints run before the one-second Sleep blocks the UI thread.
        Threading.Thread.Sleep(1000)

        Form1.Enabled = False
        ' Mono ignores Close on a disabled form, where Windows closes it
        Me.Enabled = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps ASCII letters and digits in order: "a-b c" gives "abc". returnString starts as
    ''' Nothing, so input with no such character returns Nothing.
    ''' </summary>
    Function CleanTheString(ByVal theString)
        Dim piece As String
        Dim returnString As String

        Dim myAllowedChars As String
        myAllowedChars = "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim counter As Integer

        For counter = 1 To Len(theString)
            piece = Mid$(theString, counter, 1)
            If InStr(myAllowedChars, piece) Then returnString += (piece)
        Next counter
        CleanTheString = returnString

    End Function


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Dim mystring As String

        mystring = TextBox2.Text
        Dim depth As Integer

        ' The same front-trimming scan as Button1; if the text runs out first, the handler exits
        ' and adds nothing.
        While Microsoft.VisualBasic.Left(mystring, 14) <> "length_seconds"
            If mystring = "" Then Exit Sub
            Dim lenstr As Integer
            lenstr = Len(mystring)
            lenstr = lenstr - 1
            mystring = Microsoft.VisualBasic.Right(mystring, (lenstr))

            If Microsoft.VisualBasic.Left(mystring, 14) = "length_seconds" Then
                TextBox3.Text = mystring
            End If

        End While
        Application.DoEvents()
        Dim newstringlen As Integer
        newstringlen = Len(TextBox3.Text)
        newstringlen = newstringlen - 16
        mystring = Microsoft.VisualBasic.Right(TextBox3.Text, newstringlen)
        ' Keeps the text before the first comma, so a comma must follow the key; with none, depth
        ' is -1 and Left throws.
        depth = InStr(TextBox3.Text, ",")
        depth = depth - 1
        Dim newstr As String
        newstr = Microsoft.VisualBasic.Left(TextBox3.Text, depth)


        ' For example, length_seconds":"212" loses its colon, then its quotes, then the key name,
        ' leaving 212.
        If newstr.Contains(":") = True Then newstr = newstr.Replace(":", "")
        If newstr.Contains(quotechar) = True Then newstr = newstr.Replace(quotechar, "")
        If newstr.Contains("length_seconds") = True Then newstr = newstr.Replace("length_seconds", "")
        Form1.secsListBox.Items.Add(newstr)
        Application.DoEvents()
        Application.DoEvents()


    End Sub

    Private Sub adlink_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Centres each control: a 400-wide form and a 200-wide box give X = 100. The buttons then
        ' sit at the box's left and right edges.
        Label1.Location = New System.Drawing.Point(Me.Width \ 2 - Label1.Width \ 2, Label1.Top)
        TextBox1.Location = New System.Drawing.Point(Me.Width \ 2 - TextBox1.Width \ 2, TextBox1.Top)
        canButton.Location = New System.Drawing.Point(TextBox1.Location.X, canButton.Top)
        linkadButton.Location = New System.Drawing.Point(TextBox1.Location.X + TextBox1.Width - linkadButton.Width, linkadButton.Top)

    End Sub

    Private Sub canButton_Click(sender As System.Object, e As System.EventArgs) Handles canButton.Click
        Me.Close()
    End Sub

End Class
