''' <summary>
''' Replaces one entry of Form1's seconds list, at the index typed in nmbrTextBox, with TextBox2's
''' text, then saves the list and closes.
''' </summary>
Public Class edtsecs
    Public myCaller As Form1
    Private Sub edtsecs_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Centers each control horizontally; for a 300-wide form and 100-wide label, Left becomes
        ' 100.
        Label1.Location = New Point((Me.Width \ 2) - (Label1.Width \ 2), Label1.Top)
        Label2.Location = New Point((Me.Width \ 2) - (Label2.Width \ 2), Label2.Top)
        TextBox1.Location = New Point((Me.Width \ 2) - (TextBox1.Width \ 2), TextBox1.Top)
        TextBox2.Location = New Point((Me.Width \ 2) - (TextBox2.Width \ 2), TextBox2.Top)
        Button1.Location = New Point((Me.Width \ 2) - (Button1.Width \ 2), Button1.Top)

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If TextBox2.Text = "" Then
            MsgBox("No numeric seconds entered")
            Exit Sub
        End If
        ' Removing then inserting at the same index replaces that entry in place.
        Form1.secsListBox.Items.RemoveAt(nmbrTextBox.Text)
        Form1.secsListBox.Items.Insert(nmbrTextBox.Text, TextBox2.Text)
        Form1.savsecslst()
        Me.Close()
    End Sub
End Class
