''' <summary>
''' Replaces one entry of Form1's description list with TextBox2's text at the index typed in
''' nmbrTextBox, saves through Form1.savdesclst, shows Form1's two lists again and closes.
''' </summary>
Public Class edtdesc

    Private Sub canButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canButton.Click
        Me.Close()

    End Sub

    Private Sub edtrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edtrButton.Click
        If TextBox2.Text = "" Then
            MsgBox("No information entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The index must parse as an integer within the list's range, or CInt or RemoveAt throws.
        Dim result As Integer = CInt(nmbrTextBox.Text)
        Form1.descListBox.Items.RemoveAt(result)
        Form1.descListBox.Items.Insert(CInt(nmbrTextBox.Text), TextBox2.Text)
        Form1.savdesclst()
        TextBox1.Text = ""
        Form1.linksListBox.Visible = True
        Form1.descListBox.Visible = True
        Me.Close()
    End Sub

    Public myCaller As Form1

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
