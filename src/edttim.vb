''' <summary>
''' Dialog that rewrites one entry of Form1.dechrsListBox. nmbrBox holds the zero-based index of
''' that entry and starts at "0". totalTextBox takes the length in seconds, and Button1 ("Reset")
''' writes the converted value. The hours, minutes and seconds boxes and totalButton are hidden by
''' the designer settings. All list changes go through the Form1 default instance, so that instance
''' must be the window holding the list.
''' </summary>
Public Class edttim

    Public myCaller As Form1

    ''' <summary>
    ''' Rejects letters and the listed punctuation in the hours box by showing a message and
    ''' dropping the last character. Digits, the period, spaces and characters not listed here pass,
    ''' so "1.5" is kept.
    ''' </summary>
    Private Sub hrsTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles hrsTextBox.TextChanged
        ' curlen is the current text minus its last character, used as the rollback value. Empty
        ' text stays empty, so an empty box is never changed.
        Dim curlen As String
        curlen = hrsTextBox.Text
        If Len(curlen) > 0 Then
            ' Example: "12a" has length 3, so Left keeps 2 characters and the rollback value is
            ' "12".
            Dim lensub As Integer = Len(hrsTextBox.Text)
            lensub = lensub - 1
            curlen = Microsoft.VisualBasic.Left(hrsTextBox.Text, lensub)
        End If
        ' InStr returns the 1-based position of the character, or 0 when it is absent. A non-zero
        ' result counts as True, so any occurrence anywhere in the text triggers the rollback.
        If InStr(1, hrsTextBox.Text, "a") Then
            MsgBox("You entered a invalid character")
            ' Assigning Text raises TextChanged again, so this handler runs nested on the
            ' shortened text. If a listed character is still present, another character is
            ' dropped. Pasting "9xy" ends as "9" after two nested rounds. When the nested calls
            ' return, the remaining checks below run against the already shortened text.
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "b") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "c") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "d") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "e") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "f") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "g") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "h") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "i") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "j") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "k") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "l") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "m") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "n") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "o") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "p") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "q") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "r") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "s") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "t") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "u") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "v") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "w") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "x") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "y") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "z") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "A") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "B") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "C") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "D") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "E") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "F") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "G") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "H") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "I") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "J") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "K") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "L") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "M") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "N") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "O") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "P") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "R") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "S") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "T") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "U") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "V") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "W") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "X") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, ",") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "/") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "<") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, ">") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "?") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, ";") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "'") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, ":") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "[") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "]") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "\") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "{") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "}") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "|") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "`") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "~") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "!") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "@") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "#") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "$") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "%") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "^") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "&") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "*") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "(") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, ")") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "-") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "_") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "=") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        If InStr(1, hrsTextBox.Text, "+") Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
        ' Chr(34) is the double quote character, which cannot be written directly inside a string
        ' literal here.
        If InStr(1, hrsTextBox.Text, Chr(34)) Then
            MsgBox("You entered a invalid character")
            hrsTextBox.Text = curlen
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the hours box, applied to the minutes box. Setting Text re-enters this
    ''' handler until no listed character remains.
    ''' </summary>
    Private Sub minstextbox_TextChanged(sender As Object, e As System.EventArgs) Handles minstextbox.TextChanged
        Dim curlencca As String
        ' curlencca is the rollback value: the text without its last character, or empty when the
        ' box is empty.
        curlencca = minstextbox.Text
        If Len(curlencca) > 0 Then
            Dim lensub As Integer = Len(minstextbox.Text)
            lensub = lensub - 1
            curlencca = Microsoft.VisualBasic.Left(minstextbox.Text, lensub)
        End If
        ' Only the last character is removed on a match. The rollback is correct only when the
        ' rejected character is the one just typed at the end.
        If InStr(1, minstextbox.Text, "a") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "b") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "c") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "d") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "e") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "f") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "g") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "h") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "i") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "j") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "k") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "l") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "m") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "n") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "o") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "p") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "q") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "r") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "s") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "t") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "u") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "v") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "w") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "x") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "y") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "z") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "A") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "B") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "C") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "D") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "E") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "F") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "G") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "H") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "I") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "J") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "K") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "L") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "M") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "N") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "O") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "P") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "R") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "S") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "T") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "U") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "V") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "W") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "X") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, ",") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "/") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "<") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, ">") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "?") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, ";") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "'") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, ":") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "[") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "]") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "\") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "{") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "}") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "|") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "`") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "~") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "!") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "@") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "#") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "$") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "%") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "^") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "&") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "*") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "(") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, ")") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "-") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "_") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "=") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, "+") Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If
        If InStr(1, minstextbox.Text, Chr(34)) Then
            MsgBox("You entered a invalid character")
            minstextbox.Text = curlencca
        End If

    End Sub

    ''' <summary>
    ''' Same filter as the hours box, applied to the seconds box. Setting Text re-enters this
    ''' handler until no listed character remains.
    ''' </summary>
    Private Sub secsTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles secsTextBox.TextChanged
        Dim curlencc As String
        ' curlencc is the rollback value: the text without its last character, or empty when the
        ' box is empty.
        curlencc = secsTextBox.Text
        If Len(curlencc) > 0 Then
            Dim lensub As Integer = Len(secsTextBox.Text)
            lensub = lensub - 1
            curlencc = Microsoft.VisualBasic.Left(secsTextBox.Text, lensub)
        End If
        ' Each match shows its own message box before the rollback, so a paste containing several
        ' bad characters shows several messages.
        If InStr(1, secsTextBox.Text, "a") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "b") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "c") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "d") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "e") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "f") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "g") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "h") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "i") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "j") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "k") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "l") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "m") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "n") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "o") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "p") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "q") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "r") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "s") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "t") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "u") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "v") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "w") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "x") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "y") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "z") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "A") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "B") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "C") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "D") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "E") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "F") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "G") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "H") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "I") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "J") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "K") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "L") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "M") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "N") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "O") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "P") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "Q") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "R") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "S") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "T") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "U") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "V") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "W") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "X") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "Y") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "Z") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, ",") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "/") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "<") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, ">") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "?") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, ";") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "'") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, ":") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "[") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "]") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "\") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "{") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "}") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "|") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "`") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "~") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "!") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "@") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "#") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "$") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "%") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "^") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "&") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "*") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "(") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, ")") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "-") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "_") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "=") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, "+") Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If
        If InStr(1, secsTextBox.Text, Chr(34)) Then
            MsgBox("You entered a invalid character")
            secsTextBox.Text = curlencc
        End If

    End Sub

    ''' <summary>
    ''' Sums the three boxes into seconds and writes the total to totalTextBox. A blank box counts
    ''' as 0. Example: 1 h, 2 min, 5 s gives 3600 + 120 + 5 = 3725.
    ''' </summary>
    Private Sub calcTotal(sender As Object, e As System.EventArgs)
        Dim tothrs As Integer = 0
        Dim totmins As Integer = 0
        Dim totsecs As Integer = 0
        ' The empty test keeps a blank box at 0. Converting "" to a number would throw
        ' InvalidCastException.
        If hrsTextBox.Text = "" Then

        Else
            ' The string is converted to a number before the multiply. "1.5" hours gives 5400.
            ' Text that is not a number throws InvalidCastException.
            tothrs = hrsTextBox.Text * 3600
        End If
        If minstextbox.Text = "" Then

        Else
            totmins = minstextbox.Text * 60
        End If
        If secsTextBox.Text = "" Then

        Else
            totsecs = secsTextBox.Text
        End If
        ' The sum is an Integer. A total beyond Integer range throws OverflowException when it is
        ' assigned.
        Dim totsec As Integer = tothrs + totmins + totsecs
        totalTextBox.Text = totsec.ToString

    End Sub

    ''' <summary>
    ''' Writes the entry as text assembled from the hours, minutes and seconds boxes, then saves the
    ''' list, re-enables Form1 and closes. The branches cover the combinations of filled and empty
    ''' boxes. When all three boxes are empty, no branch writes anything, but the list is still
    ''' saved and the dialog still closes.
    ''' </summary>
    Private Sub addTime(sender As Object, e As System.EventArgs)
        ' A blank total stops the method before any list change, save or close happens.
        If totalTextBox.Text = "" Then
            MsgBox("Please enter video length in seconds.")
            Exit Sub
        End If
        Dim nmbr As Integer = nmbrBox.Text
        ' Not binds tighter than And, so each condition reads as a plain yes/no per box. And
        ' evaluates both sides here; it does not stop early.
        If Not hrsTextBox.Text = "" And minstextbox.Text = "" And secsTextBox.Text = "" Then
            ' Insert accepts an index from 0 up to the item count. An index outside that range
            ' throws ArgumentOutOfRangeException.
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), hrsTextBox.Text & ":00:00")
            MsgBox(hrsTextBox.Text & ":00:00 entered")
        End If
        If Not hrsTextBox.Text = "" And Not minstextbox.Text = "" And secsTextBox.Text = "" Then
            MsgBox("here")
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), hrsTextBox.Text & ":" And minstextbox.Text & ":00")
            MsgBox(hrsTextBox.Text & ":" And minstextbox.Text & ":00 entered")
        End If
        If Not hrsTextBox.Text = "" And minstextbox.Text = "" And Not secsTextBox.Text = "" Then
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), hrsTextBox.Text & ":00" And secsTextBox.Text)
            MsgBox(hrsTextBox.Text & ":00" & secsTextBox.Text & " entered")
        End If
        ' This branch removes the old entry before inserting, which replaces it in place. The
        ' other branches only insert, so every later entry moves down one position.
        If Not hrsTextBox.Text = "" And Not minstextbox.Text = "" AndAlso secsTextBox.Text <> "" Then
            ' RemoveAt needs an index from 0 to Count - 1. It must come before the Insert at the
            ' same index, or the new entry would be the one removed.
            Form1.dechrsListBox.Items.RemoveAt(nmbrBox.Text)
            Dim newtim As String = ""
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), hrsTextBox.Text & ":" And minstextbox.Text & ":" & secsTextBox.Text)
        End If
        If hrsTextBox.Text = "" And Not minstextbox.Text = "" And Not secsTextBox.Text = "" Then
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), "00:" And minstextbox.Text & ":" & secsTextBox.Text)
            MsgBox("00:" And minstextbox.Text & ":" And secsTextBox.Text & " added")
        End If
        If hrsTextBox.Text = "" And Not minstextbox.Text = "" And secsTextBox.Text = "" Then
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), "00:" And minstextbox.Text And ":00")
            MsgBox("00:" And minstextbox.Text & ":00 entered")
        End If
        If hrsTextBox.Text = "" And minstextbox.Text = "" And Not secsTextBox.Text = "" Then
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), "00:00" And secsTextBox.Text)
            MsgBox("00:00:" & secsTextBox.Text & " entered")
        End If
        ' Steps after the branches run whenever the total is not blank, including when no branch
        ' matched.
        Button1.Enabled = False
        ' The list is saved before the dialog closes, so the saved list includes the change.
        Form1.savtimlst()
        ' Selects the row in linksListBox with the same index as the edited duration.
        Form1.linksListBox.SelectedIndex = CType(nmbrBox.Text, Integer)
        ' Form1 is re-enabled here before this dialog closes.
        Form1.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same calculation as calcTotal, run by the hidden "Total" button. It fills totalTextBox from
    ''' hours, minutes and seconds. Example: 0 h, 10 min, 30 s gives 630.
    ''' </summary>
    Private Sub totalButton_Click(sender As Object, e As System.EventArgs) Handles totalButton.Click
        Dim tothrs As Integer = 0
        Dim totmins As Integer = 0
        Dim totsecs As Integer = 0
        ' A blank box counts as 0. A non-numeric value throws InvalidCastException when
        ' multiplied.
        If hrsTextBox.Text = "" Then 'nothing

        Else
            tothrs = hrsTextBox.Text * 3600
        End If
        If minstextbox.Text = "" Then

        Else
            totmins = minstextbox.Text * 60
        End If
        If secsTextBox.Text = "" Then

        Else
            totsecs = secsTextBox.Text
        End If
        ' Integer sum. Values beyond Integer range throw OverflowException.
        Dim totsec As Integer = tothrs + totmins + totsecs
        totalTextBox.Text = totsec.ToString

    End Sub

    Private Sub edttim_Load(sender As Object, e As System.EventArgs) Handles Me.Load


    End Sub

    ''' <summary>
    ''' Adds 1 to the hidden txtTime box on each tick. With Interval 1000, that is one step per
    ''' second while the timer is enabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Dim shw As String
        shw = txtTime.Text
        Dim intshw As Integer
        ' Implicit conversion of the text to Integer. Text that is not a number throws
        ' InvalidCastException inside the tick.
        intshw = shw
        Dim abc As Integer = intshw + 1
        ' Writing the new count back raises txtTime_TextChanged.
        txtTime.Text = abc
    End Sub

    ''' <summary>
    ''' Converts txtTime to Integer on every change and keeps no result. Non-numeric text throws
    ''' InvalidCastException here.
    ''' </summary>
    Private Sub txtTime_TextChanged(sender As Object, e As System.EventArgs) Handles txtTime.TextChanged
        Dim shu As String
        shu = txtTime.Text
        Dim intshu As Integer
        intshu = shu

    End Sub

    ''' <summary>
    ''' Replaces the entry at index nmbrBox in Form1.dechrsListBox. Totals under an hour are written
    ''' as minutes, and longer ones as hours. Afterwards the list is saved, the entry is selected
    ''' and the dialog closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        ' A blank total stops the method before any list change, save or close happens.
        If totalTextBox.Text = "" Then
            MsgBox("Please enter video length in seconds.")
            Exit Sub
        End If
        ' totalTextBox has no character filter, so non-numeric input throws InvalidCastException
        ' here. A value such as "90.6" is rounded to the nearest whole second. Zero writes "0
        ' mins". A negative value takes the minutes branch.
        Dim tmtot As Integer = totalTextBox.Text
        ' The boundary is exact: 3599 s gives 59.98 mins and 3600 s gives 1 hrs.
        If tmtot < 3600 Then
            'Change value in listbox
            Form1.dechrsListBox.Items.RemoveAt(nmbrBox.Text)
            ' Example: 90 s gives 1.5 and 100 s gives 1.666..., which rounds to 1.67.
            Dim divide As Double = tmtot / 60
            ' Math.Round to 2 places uses round-half-to-even by default, so a value exactly
            ' halfway rounds to the even last digit.
            Dim NewValue As Double = Math.Round(divide, 2)
            ' Inserting at the same index that was just removed keeps the list length and order.
            ' Only this one entry changes.
            Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), NewValue.ToString & " mins")
            MsgBox(NewValue.ToString & " mins")
        Else
            If tmtot >= 3600 Then
                'Change value in listbox
                Form1.dechrsListBox.Items.RemoveAt(nmbrBox.Text)
                ' Example: 5400 s gives 1.5 hrs, 7200 s gives 2 hrs and 4000 s gives 1.111...,
                ' which is written as 1.11 hrs.
                Dim divide As Double = tmtot / 3600
                ' A quotient with a fraction is rounded, whatever the culture's decimal separator.
                If divide Mod 1 <> 0 Then
                    Dim NewValue As Double = Math.Round(divide, 2)
                    Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), NewValue.ToString & " hrs")
                    MsgBox(NewValue.ToString & " hrs")
                Else
                    If Not divide.ToString.Contains(".") Then
                        ' A whole number of hours has no fraction, so it is written as is, for
                        ' example "2 hrs".
                        Form1.dechrsListBox.Items.Insert(CType(nmbrBox.Text, Integer), divide.ToString & " hrs")
                        MsgBox(divide.ToString & " hrs")
                    End If
                End If
            End If
        End If
        ' The save runs after the replacement in both branches, so the saved list holds the new
        ' value.
        Form1.savtimlst()
        ' Refresh repaints the list. DoEvents lets pending window messages run before the
        ' selection changes and the dialog closes.
        Form1.dechrsListBox.Refresh()
        ' DoEvents can run other queued event handlers, including ones for this dialog, before the
        ' next line executes.
        Application.DoEvents()
        ' Selects the replaced row. The index is still valid because one item was removed and one
        ' inserted at the same position.
        Form1.dechrsListBox.SelectedIndex = CType(nmbrBox.Text, Integer)
        Me.Close()
    End Sub
End Class
