''' <summary>
''' Edits one entry of Form1's link list. The Edit button requires TextBox2 to be non-empty and to
''' start with "htt". If TextBox1's text is not already in the list, it appends that text, saves and
''' clears TextBox1. It then replaces the item at the index typed in nmbrTextBox with TextBox2's
''' text, saves through Form1.savlst and closes. On load the labels and text boxes are centred, and
''' the buttons line up with TextBox1's edges.
''' </summary>
Public Class Editor
    Public myCaller As Form1

    Private Sub canButton_Click(sender As System.Object, e As System.EventArgs) Handles canButton.Click
        Me.Close()
    End Sub

    Private Sub edtrButton_Click(sender As System.Object, e As System.EventArgs) Handles edtrButton.Click
        If TextBox2.Text = "" Then
            MsgBox("No link entered")
            Exit Sub
        End If
        Dim s As String = TextBox1.Text
        If Microsoft.VisualBasic.Left(TextBox2.Text, 3) <> "htt" Then
            MsgBox("Not a valid link", vbExclamation)
            Exit Sub
        End If

        If Form1.linksListBox.Items.Contains(s) = False Then
            Form1.linksListBox.Items.Add(s)
            Form1.savlst()
            TextBox1.Text = ""
            Form1.linksListBox.Visible = True
        End If
        
        ' nmbrTextBox must hold a whole number within the list's range, or CInt or RemoveAt throws
        ' and the form stays open.
        Form1.linksListBox.Items.RemoveAt(CInt(nmbrTextBox.Text))
        Form1.linksListBox.Items.Insert(CInt(nmbrTextBox.Text), TextBox2.Text)
        Form1.savlst()

        Me.Close()

    End Sub

    Private Sub Editor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Location = New System.Drawing.Point(Me.Width \ 2 - Label1.Width \ 2, Label1.Top)
        Label2.Location = New System.Drawing.Point(Me.Width \ 2 - Label2.Width \ 2, Label2.Top)
        TextBox1.Location = New System.Drawing.Point(Me.Width \ 2 - TextBox1.Width \ 2, TextBox1.Top)
        TextBox2.Location = New System.Drawing.Point(Me.Width \ 2 - TextBox2.Width \ 2, TextBox2.Top)
        canButton.Location = New System.Drawing.Point(TextBox1.Location.X, canButton.Top)
        edtrButton.Location = New System.Drawing.Point(TextBox1.Location.X + TextBox1.Width - edtrButton.Width, edtrButton.Top)

    End Sub


End Class
