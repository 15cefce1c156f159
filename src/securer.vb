''' <summary>
''' The window where the user types the program key. It stores the key where checkforuser reads
''' it; checking the key is left to checkforuser's lookup.
''' </summary>
Public Class securer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("No program key entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Christmas Link Player\\Username")
        rk.SetValue("v6z8xooy4qqz", TextBox1.Text)
        rk.Close()
        Me.Close()
    End Sub
End Class
