Public Class PlayTests
    Implements IDisposable

    Private Shared ReadOnly First As String() = {"https://www.youtube.com/watch?v=aaa", "First song", "3", "0.05 mins", "3 secs"}
    Private Shared ReadOnly Second As String() = {"https://www.youtube.com/watch?v=bbb", "Second song", "4", "0.07 mins", "4 secs"}
    Private Shared ReadOnly Invalid As String() = {"www.youtube.com/watch?v=ccc", "Third song", "5", "0.08 mins", "5 secs"}

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ''' <summary>Pumps messages, closing message boxes, until done holds or a minute has passed.</summary>
    Private Shared Function PumpUntil(done As Func(Of Boolean)) As List(Of String)
        Return Boxes(Sub()
                         Dim until = DateTime.Now.AddMinutes(1)
                         While Not done() AndAlso DateTime.Now < until
                             Pump(100)
                         End While
                     End Sub)
    End Function

    <Fact>
    Public Sub PlayFromEachMenuItemSendsTheSelectedLinkToFirefox()
        Dim main = StartMain(First, Invalid)
        Dim items = {main.PreviewToolStripMenuItem1, main.PlayToolStripMenuItem, main.PlaymseMenuItem, main.FirefoxViewToolStripMenuItem}
        main.linksListBox.SelectedIndex = -1
        Assert.Equal(Enumerable.Repeat("Link not selected", 4), Boxes(Sub() Array.ForEach(items, Sub(i) i.PerformClick())))
        main.linksListBox.SelectedIndex = 1
        Assert.Equal(Enumerable.Repeat("Not a valid link", 4), Boxes(Sub() Array.ForEach(items, Sub(i) i.PerformClick())))
        Assert.Empty(Lines("firefox.log"))

        main.linksListBox.SelectedIndex = 0
        main.PlayToolStripMenuItem.PerformClick()
        Assert.Equal({"https://www.youtube.com/v/aaa"}, Lines("firefox.log", 1))
        Assert.Equal("1", main.hwndTextBox.Text)
        Assert.Equal("0", main.cntfoxTextBox.Text)
    End Sub

    <Fact>
    Public Sub PlayAllPlaysEachLinkAfterTheOnesBeforeItThenStops()
        Dim main = StartMain(First, Second)
        main.lodeTxt.Text = "3" ' the start delay ends now, and the trial's counter, tried on its own, stands still
        main.Timer1.Stop()
        main.PlyAlComboBox.SelectedIndex = main.PlyAlComboBox.Items.IndexOf("On")
        Assert.True(main.plyallCheckBox.Checked)
        main.PlayToolStripMenuItem.PerformClick()
        Assert.Equal({"https://www.youtube.com/v/aaa"}, Lines("firefox.log", 1))
        Assert.Equal({"Play all checkbox must be unchecked to continue."}, Boxes(AddressOf main.PlayToolStripMenuItem.PerformClick))

        Assert.Equal({"End of list reached."}, PumpUntil(Function() Not main.rapeteTimer.Enabled))
        Assert.Equal({"https://www.youtube.com/v/aaa", "https://www.youtube.com/v/bbb"}, Lines("firefox.log", 2))
        Assert.Equal(1, main.linksListBox.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ReplayPlaysTheLinkAgainUntilSetOff()
        Dim main = StartMain(First, Second)
        main.lodeTxt.Text = "3" ' the start delay ends now, and the trial's counter, tried on its own, stands still
        main.Timer1.Stop()
        main.rplyCombobox.SelectedIndex = main.rplyCombobox.Items.IndexOf("On")
        Assert.True(main.reeplayCheckBox.Checked)
        main.PlayToolStripMenuItem.PerformClick()
        Assert.Equal({"Replay checkbox must be unchecked to continue."}, Boxes(AddressOf main.PlayToolStripMenuItem.PerformClick))

        Assert.Empty(PumpUntil(Function() Lines("firefox.log").Length = 2))
        main.rplyCombobox.SelectedIndex = main.rplyCombobox.Items.IndexOf("Off")
        Assert.False(main.rapeteTimer.Enabled)
        Pump(4500)
        Assert.Equal({"https://www.youtube.com/v/aaa", "https://www.youtube.com/v/aaa"}, Lines("firefox.log"))
    End Sub

    <Fact>
    Public Sub ExplorerViewOpensThePreviewWindow()
        Dim main = StartMain(First, Invalid)
        For Each item In {main.IEshllMenuItem, main.IEViewToolStripMenuItem}
            main.linksListBox.SelectedIndex = -1
            Assert.Equal({"Link not selected"}, Boxes(AddressOf item.PerformClick))
            main.linksListBox.SelectedIndex = 1
            Assert.Equal({"Not a valid link"}, Boxes(AddressOf item.PerformClick))
            main.linksListBox.SelectedIndex = 0
            item.PerformClick()
            Dim view = Application.OpenForms.OfType(Of preview)().Single()
            Assert.Equal("Preview Video Link", view.Text)
            view.PauseMenuItem.PerformClick()
            Assert.Equal("Play", view.PauseMenuItem.Text)
            view.PauseMenuItem.PerformClick()
            Assert.Equal("Pause", view.PauseMenuItem.Text)
            view.ClozeMenuItem.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of preview)())
        Next
    End Sub
End Class
