''' <summary>
''' Replaces one entry of Form1's hours/minutes/seconds list with a duration string built from
''' whichever of the three boxes are filled. Each case removes the item at the nmbrBox index,
''' inserts the new text at that same position, calls Form1.savhrminsec and closes the dialog.
''' </summary>
Public Class edthrsminsecs
    Private Sub doneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doneButton.Click
        ' This is parsed before any box is checked, so a non-numeric nmbrBox throws even when no
        ' duration is entered.
        Dim result As Integer = CInt(nmbrBox.Text)
        ' The seven branches cover every combination with at least one box filled; when all three
        ' are empty nothing happens and the dialog stays open.
        If hoursTextBox.Text <> "" And minstextbox.Text = "" And secsTextBox.Text = "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            Form1.hrsminsecsListBox.Items.Insert(result, hoursTextBox.Text + "hrs")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text <> "" And minstextbox.Text <> "" And secsTextBox.Text = "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            ' For example, "2" and "30" produce "2 hrs30 mins".
            Form1.hrsminsecsListBox.Items.Insert(result, hoursTextBox.Text + " hrs" + minstextbox.Text + " mins")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text <> "" And minstextbox.Text <> "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            Form1.hrsminsecsListBox.Items.Insert(result, hoursTextBox.Text + " hrs" + minstextbox.Text + _
                                                 " mins" + secsTextBox.Text + " secs")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text <> "" And minstextbox.Text = "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            ' Hours "1" and seconds "5" produce "1hrs5 secs".
            Form1.hrsminsecsListBox.Items.Insert(result, hoursTextBox.Text + "hrs" + secsTextBox.Text + " secs")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text = "" And minstextbox.Text <> "" And secsTextBox.Text = "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            Form1.hrsminsecsListBox.Items.Insert(result, minstextbox.Text + " mins")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text = "" And minstextbox.Text <> "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            Form1.hrsminsecsListBox.Items.Insert(result, minstextbox.Text + " mins" + secsTextBox.Text + " secs")
            Form1.savhrminsec()
            Me.Close()
        ElseIf hoursTextBox.Text = "" And minstextbox.Text = "" And secsTextBox.Text <> "" Then
            Form1.hrsminsecsListBox.Items.RemoveAt(result)
            Form1.hrsminsecsListBox.Items.Insert(result, secsTextBox.Text + " secs")
            Form1.savhrminsec()
            Me.Close()
        End If

    End Sub

End Class
