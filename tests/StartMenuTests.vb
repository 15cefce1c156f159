Public Class StartMenuTests
    Implements IDisposable

    Private Const VendorPage As String = "http://www.vendor.example/ChristmasLinkPlayer.html"

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsDetails()
        Dim main = StartMain(First)
        main.aboutMenuItem1.PerformClick()
        Dim about = Only(Of AboutBox1)()
        Assert.Equal({"Christmas Link Player", "Version 1.0.0.0", "Copyright © Christmas Link Player 2026", "Christmas Link Player"},
                     {about.LabelProductName.Text, about.LabelVersion.Text, about.LabelCopyright.Text, about.LabelCompanyName.Text})
        Assert.StartsWith("Christmas Link Player keeps a list of YouTube links", about.TextBoxDescription.Text)
        about.OKButton.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of AboutBox1)())
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpWindow()
        Dim main = StartMain(First)
        main.HelpMenuItem1.PerformClick()
        Dim help = Only(Of zhelp)()
        Assert.True(help.TextBox1.ReadOnly)
        Assert.Contains("Add Link", help.TextBox1.Text)
        help.Close()
        Assert.Empty(Application.OpenForms.OfType(Of zhelp)())
    End Sub

    <Fact>
    Public Sub UnlockStoresTheKeyThatTheLicenceLookupThenRefuses()
        Dim main = StartMain(First)
        Try
            main.UnlckMenuItem1.PerformClick()
            Dim unlock = Only(Of securer)()
            Assert.Equal({"No program key entered"}, Boxes(AddressOf unlock.Button1.PerformClick))
            unlock.TextBox1.Text = "TESTKEY"
            unlock.Button1.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of securer)())

            main.loadTxt.Text = "3" ' the start delay ends now
            Assert.Empty(Boxes(Sub() main.txtTime.Text = "5"))
            Assert.Equal("TESTKEY.txt", main.localregval.Text)
            Assert.False(main.paidBox.Checked)
            Assert.Single(Boxes(AddressOf main.AddItemToolStripMenuItem.PerformClick, "Yes"))
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\Christmas Link Player\\Username", False)
        End Try
    End Sub

    <Fact>
    Public Sub OrderKeyOpensTheOrderPageForASelectedLink()
        Dim main = StartMain(First)
        main.linksListBox.SelectedIndex = -1
        Assert.Equal({"Link not selected!"}, Boxes(AddressOf main.OrderKyMenuItem1.PerformClick))
        main.linksListBox.SelectedIndex = 0
        main.OrderKyMenuItem1.PerformClick()
        Assert.Equal("http://www.ixravosoftware.com/ChristmasLinkPlayer.html", Lines("browser.log", 2).Last())
    End Sub

    <Fact>
    Public Sub TrialAsksForAKeyThenExpires()
        Dim main = StartMain(First)
        Dim question = "No program key found! Are you sure you want to" & vbCr & "continue unregistered? You can register online instantly."
        Dim notice = "Christmas Link Player will terminate in 10 minutes after starting when Christmas Link Player is unregistered."
        main.loadTxt.Text = "3" ' the start delay ends now; the test drives the trial's counter
        Assert.Equal({question, notice}, Boxes(Sub() main.txtTime.Text = "5", "Yes"))
        Assert.Single(Lines("browser.log", 1))
        main.txtTime.Text = "4"
        Assert.Equal({question, notice}, Boxes(Sub() main.txtTime.Text = "5", "No"))
        Assert.Equal(VendorPage, Lines("browser.log", 2).Last())

        Assert.Equal({"Sorry, time is expired. Buy now online" & vbCr & "to use Christmas Link Player without limitations."}, Boxes(Sub() main.txtTime.Text = "600"))
        Assert.Equal(2, Lines("browser.log").Length)
        main.txtTime.Text = "620"
        Assert.Equal({VendorPage, VendorPage}, Lines("browser.log", 3).Skip(1))
    End Sub

    <Fact>
    Public Sub TrialEndsTheProgramAt630Seconds()
        Dim dir = Prepare(First)
        Dim run = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & GetType(TrialEnd).Assembly.Location & """") With {.UseShellExecute = False, .WorkingDirectory = dir})
        Assert.True(run.WaitForExit(60000))
        Assert.Equal(0, run.ExitCode)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim main = StartMain(First)
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class

''' <summary>
''' This assembly's entry point, for TrialEndsTheProgramAt630Seconds, which starts it as a program
''' of its own: it shows the main window in the working folder and sets the trial's counter to 630
''' seconds, where the program ends itself (exit code 0). Returning means it did not.
''' </summary>
Module TrialEnd
    Function Main() As Integer
        Dim window = Global.Christmas_Link_Player.My.MyProject.Forms.Form1
        window.Show()
        window.loadTxt.Text = "3"
        window.txtTime.Text = "630"
        Return 1
    End Function
End Module
