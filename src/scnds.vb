''' <summary>
''' Collects one video length in a small dialog and, on Done, adds it in several forms to lists on
''' the main form Form1, then asks that form to save. The user fills in hours, minutes and seconds
''' and presses Enter through them. Enter in hours moves to minutes and Enter in minutes moves to
''' seconds. Enter in seconds runs the calculation, which puts the total in seconds into
''' totalTextBox and moves focus to Done; a total can also be typed straight into totalTextBox. Each
''' of the four boxes runs the same character filter on every text change, which strips printable
''' ASCII other than digits and "." and shows a message. Done builds the "hrs mins secs" label from
''' the three part boxes but builds the seconds and decimal entries from the total, so the two
''' disagree if the total is edited after calculating.
''' </summary>
Public Class scnds
    ''' <summary>
    ''' The handlers below reach the main form through the name Form1, which is Visual Basic's
    ''' default instance of that class, and not through this field. Code that should act on the form
    ''' held here has to use this field by name.
    ''' </summary>
    Public myCaller As Form1

    ''' <summary>
    ''' Printable ASCII other than digits and ".": what the four character filters below reject.
    ''' </summary>
    Private Const rejected As String = "[!-~-[0-9.]]"

    ''' <summary>
    ''' Done handler. Text that is not a number, such as empty text or "." alone, shows a message
    ''' and returns with nothing changed and the dialog still open. A number reaches the CInt
    ''' further down.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'making sure total has a number in it
        If IsNumeric(totalTextBox.Text) = False Then
            MsgBox("Please enter video length in seconds.")
            Exit Sub
        End If

        ' This runs only after the numeric check passes, so a rejected total leaves Form1's
        ' enabled state as it was. The FormClosing handler is empty, so closing the dialog any
        ' other way does not turn Form1 back on here.
        Form1.Enabled = True

        ' The count list is cleared and rebuilt on each Done instead of being appended to. It
        ' therefore ends with exactly one numbered row for each entry in linksListBox, whatever it
        ' held before.
        Form1.cntListBox.Items.Clear()

        Dim i As Integer = 0
        ' Do Until tests before the body, so with no links the body never runs and cntListBox
        ' stays empty. With three links, i takes the values 1, 2 and 3, the rows are "1", "2" and
        ' "3", and the loop stops once i equals the count.
        Do Until i = Form1.linksListBox.Items.Count
            ' Incrementing before the Add makes the numbering start at 1 rather than 0.
            i = i + 1

            'count of all videos so far
            Form1.cntListBox.Items.Add(i.ToString)
        Loop

        ' The button is disabled before the lists and saves are touched, so a second mouse click
        ' cannot add the same length twice, even while Application.DoEvents below is pumping
        ' messages. Nothing in this dialog turns the button back on.
        Button1.Enabled = False

        ' The total is stored as typed, not as converted. "90.5" goes in as "90.5", while the
        ' decimal entry further down works from CInt of that text, which is 90, because CInt
        ' rounds a half to the even whole number.
        Form1.secsListBox.Items.Add(totalTextBox.Text)

        ' The text is converted to Integer implicitly. A fractional number is rounded, and text
        ' that is not a number throws. By this point cntListBox and secsListBox have already been
        ' changed.
        Dim S As Integer = nmbrBox.Text

        'adding to hrs mins secs perfect like to 60 min listbox
        If hoursTextBox.Text <> "" And minstextbox.Text = "" And secsTextBox.Text = "" Then
            ' The eight blocks cover every combination of filled and empty boxes. Their conditions
            ' exclude each other, so exactly one entry is added per click. Hours alone are written
            ' with no space, as "2hrs".
            Form1.hrsminsecsListBox.Items.Add((hoursTextBox.Text & "hrs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' Hours and minutes only: 2 and 30 give "2 hrs 30 mins". Unlike hours alone, every
        ' combined form puts a space before each unit word.
        If hoursTextBox.Text <> "" And minstextbox.Text <> "" And secsTextBox.Text = "" Then
            ' Box texts are written as they stand and are not normalised. Minutes of "90" are
            ' written as "90 mins" rather than split into an hour and thirty minutes, and "1.5"
            ' hours stays "1.5 hrs".
            Form1.hrsminsecsListBox.Items.Add((hoursTextBox.Text & " hrs" & " " & minstextbox.Text & " mins"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' All three filled: 1, 2 and 3 give "1 hrs 2 mins 3 secs". The unit words stay plural even
        ' for a count of one.
        If hoursTextBox.Text <> "" And minstextbox.Text <> "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.Add((hoursTextBox.Text & " hrs" & " " & minstextbox.Text & " mins" &
                                               " " & secsTextBox.Text & " secs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' Hours and seconds with minutes empty leave out the minutes part entirely. 1 and 5 give
        ' "1 hrs 5 secs", with no "0 mins" between them.
        If hoursTextBox.Text <> "" And minstextbox.Text = "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.Add((hoursTextBox.Text & " hrs" & " " & secsTextBox.Text & " secs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' Minutes alone: 45 gives "45 mins". The total written to the other lists is whatever
        ' totalTextBox holds, which need not equal 45 × 60.
        If hoursTextBox.Text = "" And minstextbox.Text <> "" And secsTextBox.Text = "" Then
            Form1.hrsminsecsListBox.Items.Add((minstextbox.Text & " mins"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' Minutes and seconds with hours empty: 5 and 30 give "5 mins 30 secs".
        If hoursTextBox.Text = "" And minstextbox.Text <> "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.Add((minstextbox.Text & " mins" & " " & secsTextBox.Text & " secs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' Seconds alone: 75 gives "75 secs". Values over 59 are kept as typed and are not carried
        ' into minutes.
        If hoursTextBox.Text = "" And minstextbox.Text = "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.Add((secsTextBox.Text & " secs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        ' All three empty, e.g. a total typed straight into totalTextBox: the total as seconds
        ' alone, e.g. "213 secs".
        If hoursTextBox.Text = "" And minstextbox.Text = "" And secsTextBox.Text = "" Then
            Form1.hrsminsecsListBox.Items.Add((totalTextBox.Text & " secs"))

            'saving to hrs mins secs perfect like to 60 min listbox
            Form1.savhrminsec()
        End If

        'add to text box in seconds
        Dim secd As Integer = CInt(totalTextBox.Text)


        'adding to hours and mins listbox
        If secd < 3600 Then
            ' "/" is floating-point division, so 90 seconds gives 1.5 rather than the 1 that "\"
            ' would give. Every total under an hour, including 0, lands in this branch and is
            ' written in minutes.
            Dim Dbls As Double = secd / 60
            ' Math.Round with no mode argument sends a midpoint to the even digit. 100 seconds
            ' gives 1.666…, which rounds to 1.67. 1 second gives 0.0166…, which rounds to 0.02.
            Dim Rndd As Double = Math.Round(Dbls, 2)
            ' ToString follows the current culture, so the decimal separator in the stored text
            ' depends on the machine's settings. With a "." separator, 30 seconds is written as
            ' "0.5 mins".
            Form1.dechrsListBox.Items.Add((Rndd.ToString) & " mins")
        ElseIf secd >= 3600 Then
            ' An hour or more goes in as hours: 5400 gives "1.5 hrs", 4000 gives "1.11 hrs" and
            ' 7200 gives "2 hrs". A quotient with a fraction is rounded whatever the culture's
            ' decimal separator; a whole one has no separator in its text, so the ElseIf holds.
            Dim Dbl As Double = secd / 3600
            ' Rnd2 is assigned only on the fractional path; the whole-hour path writes Dbl
            ' directly.
            Dim Rnd2 As Double
            ' For a positive Double, Mod 1 leaves the fractional part. 9000 / 3600 = 2.5, and 2.5
            ' Mod 1 = 0.5, so this branch runs and writes "2.5 hrs".
            If Dbl Mod 1 <> 0 Then
                ' Rounding can still land on a whole number. 3601 / 3600 = 1.000277… has a
                ' fraction, so it takes this path, but it rounds to 1 and is written as "1 hrs".
                Rnd2 = Math.Round(Dbl, 2)
                Form1.dechrsListBox.Items.Add((Rnd2.ToString) & " hrs")
            ElseIf Dbl.ToString.Contains(".") = False Then
                Form1.dechrsListBox.Items.Add((Dbl.ToString) & " hrs")
            End If
        End If


        'calling descriptions link sub to save project
        Form1.savlst()
        ' The save calls run after every list above has its new row, so whatever they read from
        ' Form1 already includes this click's entries.
        Form1.savsecslst()
        Form1.savtimlst()
        Form1.savdesclst()

        ' Lets the application handle waiting messages, such as repaints of the lists just
        ' changed, before the selection below is set.
        Application.DoEvents()

        ' Selects the newest link. With an empty linksListBox the index is -1, which a ListBox
        ' takes as no selection. Changing the index raises the list's SelectedIndexChanged event,
        ' so any handler Form1 has for it runs before this dialog closes.
        Form1.linksListBox.SelectedIndex = Form1.linksListBox.Items.Count - 1


        ' Close raises FormClosing, whose handler below is empty, so nothing here cancels the
        ' close.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler has no body, so closing from the title bar goes ahead without writing any list
    ''' on Form1 and without turning Form1 back on. Only the Done handler does either.
    ''' </summary>
    Private Sub scnds_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Nothing is set up on load, so the boxes open with whatever text the form's designer settings
    ''' give them.
    ''' </summary>
    Private Sub scnds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This handles KeyUp, so it fires when Enter is released. Enter in the total box runs the
    ''' whole Done handler through Button1.PerformClick, the same path a mouse click takes,
    ''' including the numeric check.
    ''' </summary>
    Private Sub totalTextBox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles totalTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            Button1.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Character filter for totalTextBox. It rejects ASCII letters and the punctuation listed
    ''' below. Digits, ".", spaces and non-ASCII characters pass, so the text can still be something
    ''' CInt cannot read, such as "." alone. On a match it shows a message and puts back tempS, the
    ''' text without the listed characters, so digits after a bad character in the middle stay.
    ''' </summary>
    Private Sub totalTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalTextBox.TextChanged
        ' tempS drops printable ASCII other than digits and ".", which is what the checks below
        ' list, so a single rejected character clears the box.
        Dim tempS = System.Text.RegularExpressions.Regex.Replace(totalTextBox.Text, rejected, "")

        ' InStr returns the 1-based position of the match or 0, and a non-zero result counts as
        ' True. Assigning Text raises TextChanged again before the remaining checks here run. The
        ' nested call finds no listed character left. For example, typing "x" into the middle to
        ' make "1x23" ends as "123" after one message. The checks that follow in this call then find
        ' nothing more.
        If InStr(1, totalTextBox.Text, "a") Then
            ' MsgBox is modal, so the handler waits here until the message is dismissed. The bad
            ' character stays visible in the box until the assignment that follows.
            MsgBox("You entered a invalid character")
            ' Assigning Text replaces the whole text, and the TextBox puts the caret back at the
            ' start. After "12x" is cleaned to "12", the next digit typed goes in front of the
            ' "1".
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "b") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "c") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "d") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' Both "e" and "E" are rejected, so exponent forms such as 1e3 cannot be typed into the
        ' total.
        If InStr(1, totalTextBox.Text, "e") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "f") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "g") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "h") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "i") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "j") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "k") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "l") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "m") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "n") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "o") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "p") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "q") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "r") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "s") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "t") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "u") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "v") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "w") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "x") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "y") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "z") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' InStr without a compare argument follows Option Compare, which defaults to Binary. Under
        ' Binary, "a" does not match "A", so each capital letter needs its own check.
        If InStr(1, totalTextBox.Text, "A") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "B") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "C") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "D") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "E") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "F") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "G") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "H") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "I") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "J") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "K") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "L") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "M") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "N") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "O") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "P") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "R") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "S") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "T") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "U") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "V") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "W") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "X") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' Commas are rejected, so a total such as one thousand must be typed as 1000, not with a
        ' thousands separator.
        If InStr(1, totalTextBox.Text, ",") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "/") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "<") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, ">") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "?") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, ";") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' The apostrophe is listed like any other character; inside a string literal it does not
        ' start a comment.
        If InStr(1, totalTextBox.Text, "'") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, ":") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "[") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "]") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' In a Visual Basic string a backslash is an ordinary character, so "\" is a one-character
        ' string with no escape meaning.
        If InStr(1, totalTextBox.Text, "\") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "{") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "}") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "|") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "`") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "~") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "!") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "@") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "#") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "$") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "%") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "^") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "&") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "*") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "(") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, ")") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' Rejecting "-" keeps the total from being negative. secd in the Done handler is therefore
        ' at least 0, and totals from 0 to 3599 take the minutes branch.
        If InStr(1, totalTextBox.Text, "-") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "_") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        If InStr(1, totalTextBox.Text, "=") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' With "+" and "-" both rejected, no sign can be typed in front of the number.
        If InStr(1, totalTextBox.Text, "+") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If

        ' Four quote marks make a one-character string holding the double quote itself.
        If InStr(1, totalTextBox.Text, """") Then
            MsgBox("You entered a invalid character")
            totalTextBox.Text = tempS
        End If
    End Sub

    Private Sub calkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calkButton.Click
        'making value to be added to text box
        Dim houri As Integer = 0
        ' All three parts start at 0, so an empty box adds nothing. Val("") is also 0, so the
        ' emptiness checks only skip a conversion that would give the same result.
        Dim minni As Integer = 0
        Dim seci As Integer = 0
        If hoursTextBox.Text <> "" Then
            ' Val reads the number the text starts with, so "1.5" hours is 5400 seconds and "."
            ' alone is 0. Integer holds at most 2,147,483,647, so hours above 596,523 overflow:
            ' 596,524 × 3600 = 2,147,486,400. Under the default overflow checking that throws.
            houri = CInt(Val(hoursTextBox.Text) * 3600)
        End If
        ' Val skips spaces, which the filter lets through, so minutes typed as "1 5" are read as
        ' 15 and give 900 seconds.
        If minstextbox.Text <> "" Then
            ' Minutes are multiplied by 60, so "2.5" gives 150 seconds. CInt rounds any leftover
            ' fraction: "0.01" minutes gives 0.6, which becomes 1.
            minni = CInt(Val(minstextbox.Text) * 60)
        End If
        If secsTextBox.Text <> "" Then
            ' Seconds are rounded to whole numbers by CInt, halves going to the even number: "1.5"
            ' gives 2 and "2.5" also gives 2.
            seci = CInt(Val(secsTextBox.Text))
        End If
        ' For 1, 2 and 3 the total is 3600 + 120 + 3 = 3723. Each part can fit in an Integer while
        ' the sum does not, and that also throws under the default overflow checking.
        Dim tots As Integer = houri + minni + seci
        ' Writing the total raises totalTextBox's filter, which finds only digits and shows
        ' nothing. totalTextBox_TextChanged_1 is not tied to this event by a Handles clause.
        totalTextBox.Text = tots.ToString
    End Sub

    ''' <summary>
    ''' Enter in hours only moves focus on to minutes; nothing is calculated at this step.
    ''' </summary>
    Private Sub hoursTextBox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles hoursTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            minstextbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the total box. Deleting back to empty is allowed:
    ''' calkButton_Click then counts 0 hours, and in the Done handler an empty box changes which
    ''' format is written.
    ''' </summary>
    Private Sub hoursTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hoursTextBox.TextChanged
        ' tempS is taken once on entry, before any check runs. Every match below puts back that
        ' same text, so only the first match in a call changes the box.
        Dim tempS = System.Text.RegularExpressions.Regex.Replace(hoursTextBox.Text, rejected, "")

        ' "." passes the filter, so "1.2.3" stays in the box. calkButton_Click reads it with Val
        ' as 1.2 hours, which is 4320 seconds, while the Done handler writes the text "1.2.3" as
        ' it stands.
        If InStr(1, hoursTextBox.Text, "a") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "b") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "c") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "d") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "e") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "f") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "g") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "h") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "i") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "j") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "k") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "l") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "m") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "n") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "o") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "p") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "q") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "r") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "s") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "t") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "u") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "v") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "w") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "x") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "y") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "z") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "A") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "B") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "C") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "D") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "E") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "F") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "G") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "H") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "I") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "J") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "K") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "L") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "M") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "N") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "O") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "P") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "R") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "S") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "T") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "U") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "V") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "W") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "X") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        ' A comma cannot be typed here. Val would stop at it anyway, reading "1,5" as 1 because a
        ' comma ends the number Val takes.
        If InStr(1, hoursTextBox.Text, ",") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "/") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "<") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, ">") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "?") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, ";") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "'") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, ":") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "[") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "]") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "\") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "{") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "}") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "|") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "`") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "~") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "!") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "@") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "#") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "$") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "%") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "^") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "&") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "*") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "(") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, ")") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        ' With "-" rejected the hours cannot be negative, so houri in calkButton_Click is 0 or
        ' more.
        If InStr(1, hoursTextBox.Text, "-") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "_") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "=") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, "+") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If

        If InStr(1, hoursTextBox.Text, """") Then
            MsgBox("You entered a invalid character")
            hoursTextBox.Text = tempS
        End If
    End Sub

    ''' <summary>
    ''' Enter in minutes moves focus on to seconds, continuing the chain started in the hours box.
    ''' </summary>
    Private Sub minstextbox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles minstextbox.KeyUp
        If e.KeyCode = Keys.Enter Then
            secsTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Minutes are not limited to 59. "90" passes this filter and calkButton_Click counts it in
    ''' full as 5400 seconds.
    ''' </summary>
    Private Sub minstextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minstextbox.TextChanged
        Dim tempS = System.Text.RegularExpressions.Regex.Replace(minstextbox.Text, rejected, "")

        ' A space is not in the list, so "1 5" stays in the box. calkButton_Click reads it with
        ' Val, which ignores spaces, as 15 minutes, while the label keeps the space.
        If InStr(1, minstextbox.Text, "a") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "b") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "c") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "d") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "e") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "f") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "g") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "h") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "i") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "j") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "k") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "l") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "m") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "n") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "o") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "p") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "q") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "r") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "s") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "t") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "u") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "v") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "w") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "x") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "y") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "z") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "A") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "B") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "C") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "D") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "E") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "F") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "G") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "H") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "I") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "J") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "K") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "L") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "M") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "N") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "O") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "P") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "R") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "S") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "T") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "U") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "V") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "W") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "X") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, ",") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "/") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "<") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, ">") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "?") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, ";") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "'") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, ":") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "[") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "]") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "\") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "{") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "}") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "|") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "`") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "~") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "!") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "@") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "#") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "$") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "%") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "^") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "&") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "*") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "(") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, ")") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        ' Rejecting "-" keeps minni at 0 or more, so the sum in calkButton_Click only ever adds.
        If InStr(1, minstextbox.Text, "-") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "_") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "=") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, "+") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If

        If InStr(1, minstextbox.Text, """") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = tempS
        End If
    End Sub

    ''' <summary>
    ''' Enter in seconds ends the chain started in the hours box: the total is calculated from all
    ''' three boxes and focus moves to Done.
    ''' </summary>
    Private Sub secsTextBox_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles secsTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then

            ' PerformClick runs calkButton_Click before returning, so the total is already in
            ' totalTextBox when focus moves.
            calkButton.PerformClick()

            ' Focus goes to Done without clicking it, so the length is added only when the user
            ' confirms.
            Button1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Seconds above 59 pass this filter and count in full: "75" adds 75 seconds to the total and
    ''' is written as "75 secs" in the label.
    ''' </summary>
    Private Sub secsTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles secsTextBox.TextChanged
        Dim tempS = System.Text.RegularExpressions.Regex.Replace(secsTextBox.Text, rejected, "")

        If InStr(1, secsTextBox.Text, "a") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "b") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "c") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "d") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "e") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "f") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "g") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "h") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "i") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "j") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "k") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "l") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "m") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "n") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "o") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "p") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "q") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "r") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "s") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "t") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "u") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "v") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "w") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "x") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "y") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "z") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "A") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "B") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "C") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "D") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "E") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "F") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "G") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "H") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "I") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "J") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "K") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "L") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "M") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "N") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "O") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "P") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "R") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "S") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "T") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "U") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "V") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "W") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "X") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, ",") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "/") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "<") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, ">") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "?") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, ";") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "'") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, ":") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "[") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "]") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "\") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "{") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "}") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "|") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "`") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "~") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "!") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "@") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "#") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "$") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "%") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "^") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "&") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "*") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "(") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, ")") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "-") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "_") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "=") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, "+") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If

        If InStr(1, secsTextBox.Text, """") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = tempS
        End If
    End Sub

    ''' <summary>
    ''' Enter released on the calculate button runs the calculation again through PerformClick. A
    ''' repeated run only reads the three boxes, so it writes the same total again.
    ''' </summary>
    Private Sub calkButton_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles calkButton.KeyUp
        If e.KeyCode = Keys.Enter Then

            calkButton.PerformClick()

        End If
    End Sub

    ''' <summary>
    ''' Not tied to any event by its declaration, since it has no Handles clause; it runs only when
    ''' called or attached with AddHandler. It splits a total in seconds back into the three boxes
    ''' and writes only the boxes its branch reaches, leaving the others as they were.
    ''' </summary>
    Private Sub totalTextBox_TextChanged_1(sender As System.Object, e As System.EventArgs)

        'converting seconds to strings
        Dim S As Integer = totalTextBox.Text

        ' S comes from the total text by implicit conversion, which throws on empty or non-numeric
        ' text. Under a minute, the text is copied into seconds as is: 45 writes "45" and leaves
        ' hours and minutes untouched.
        If S < 60 Then
            secsTextBox.Text = totalTextBox.Text
        ElseIf S < 3600 Then
            ' 150 seconds gives 2.5 minutes, while 120 gives exactly 2, which takes the branch
            ' that writes only minutes.
            Dim M2 As Double = S / 60

            ' A fractional quotient has "." in its text. A whole one such as 2 does not, so only
            ' minutes are written and seconds keep whatever they held.
            If M2.ToString.Contains(".") Then
                'if contains a decimmal
                Dim Pos As Integer = InStr(M2, ".") - 1
                ' InStr finds "." at position 2 in "2.5", so Pos is 1 and Left keeps "2", the
                ' whole minutes. This truncates rather than rounds: 179 seconds gives 2.983…,
                ' which still yields "2".
                Dim NewS As String = Strings.Left(M2, Pos)


                ' The leftover seconds: 150 − 2 × 60 = 30, and for 179 the result is 179 − 120 =
                ' 59.
                Dim Ssmal As Integer = S - (CInt(NewS) * 60)

                ' Writing the minutes and seconds boxes raises each box's own filter, which finds
                ' only digits and shows no message.
                minstextbox.Text = NewS
                secsTextBox.Text = ("" & Ssmal.ToString)

            ElseIf M2.ToString.Contains(".") = False Then
                'not a decimmal

                minstextbox.Text = ("" & S \ 60)
            End If

            'else it is 1 hr or more
        ElseIf S >= 3600 Then
            ' 5400 gives "1.5" and 3723 gives "1.034166…". A whole number of hours, such as 7200
            ' giving "2", has no "." and the boxes are left as they were.
            Dim H2 As String = (S / 3600).ToString
            If H2.Contains(".") Then

                Dim Pos As Integer = InStr(H2, ".") - 1
                ' The same truncation as the minutes case: "1.034166…" keeps "1" and "1.5" keeps
                ' "1".
                Dim NewH As String = Strings.Left(H2, Pos)
                hoursTextBox.Text = NewH


                ' The seconds past the whole hours: 3723 − 3600 = 123.
                Dim Ssmal As Integer = S - (CInt(NewH) * 3600)


                If Ssmal = 0 Then
                    minstextbox.Text = "00"
                ElseIf Ssmal < 60 Then
                    minstextbox.Text = Ssmal.ToString
                    Application.DoEvents()
                Else
                    ' 123 / 60 = 2.05, whose text has a ".", so whole minutes and remaining
                    ' seconds are split out below.
                    Dim Mss As Double = Ssmal / 60
                    If Mss.ToString.Contains(".") Then
                        Dim Posms As Integer = InStr(Mss.ToString, ".") - 1

                        ' Left keeps the text before the ".", so "2.05" gives "2".
                        Dim NewMins As String = Strings.Left(Mss.ToString, Posms)

                        minstextbox.Text = NewMins

                        ' NewH is text here and is converted implicitly for the multiplication.
                        ' For 3723 the result is 3723 − 3600 − 120 = 3 seconds.
                        Dim Ssms As Integer = S - (NewH * 3600) - (CInt(NewMins) * 60)


                        ' Once whole hours and whole minutes are taken off a positive total, the
                        ' remainder is under 60. For example, 3 is written to seconds.
                        If Ssms < 60 Then
                            secsTextBox.Text = Ssms.ToString
                        End If
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' This method has no body and no Handles clause, so calling it changes nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
