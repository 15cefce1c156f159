Public Class PlayTests
    Implements IDisposable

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
        Dim items = {main.PreviewToolStripMenuItem1, main.PlayToolStripMenuItem, main.PlaymouseMenuItem, main.FirefoxViewToolStripMenuItem}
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

    ''' <summary>The main window with its start delay over and the trial's counter, tried on its own, standing still.</summary>
    Private Shared Function StartHeld() As Form1
        Dim main = StartMain(First, Second)
        main.loadTxt.Text = "3"
        main.Timer1.Stop()
        Return main
    End Function

    <Fact>
    Public Sub PlayAllPlaysEachLinkAfterTheOnesBeforeItThenStops()
        Dim main = StartHeld()
        main.PlyAlComboBox.SelectedIndex = main.PlyAlComboBox.Items.IndexOf("On")
        Assert.True(main.plyallCheckBox.Checked)
        main.PlayToolStripMenuItem.PerformClick()
        Assert.Equal({"https://www.youtube.com/v/aaa"}, Lines("firefox.log", 1))
        Assert.Equal({"Play all checkbox must be unchecked to continue."}, Boxes(AddressOf main.PlayToolStripMenuItem.PerformClick))

        Assert.Equal({"End of list reached."}, PumpUntil(Function() Not main.repeatTimer.Enabled))
        Assert.Equal({"https://www.youtube.com/v/aaa", "https://www.youtube.com/v/bbb"}, Lines("firefox.log", 2))
        Assert.Equal(1, main.linksListBox.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ReplayPlaysTheLinkAgainUntilSetOff()
        Dim main = StartHeld()
        main.rplyCombobox.SelectedIndex = main.rplyCombobox.Items.IndexOf("On")
        Assert.True(main.replayCheckBox.Checked)
        main.PlayToolStripMenuItem.PerformClick()
        Assert.Equal({"Replay checkbox must be unchecked to continue."}, Boxes(AddressOf main.PlayToolStripMenuItem.PerformClick))

        Assert.Empty(PumpUntil(Function() Lines("firefox.log").Length = 2))
        main.rplyCombobox.SelectedIndex = main.rplyCombobox.Items.IndexOf("Off")
        Assert.False(main.repeatTimer.Enabled)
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
            Dim view = Only(Of preview)()
            Assert.Equal("Preview Video Link", view.Text)
            view.PauseMenuItem.PerformClick()
            Assert.Equal("Play", view.PauseMenuItem.Text)
            view.PauseMenuItem.PerformClick()
            Assert.Equal("Pause", view.PauseMenuItem.Text)
            view.CloseMenuItem.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of preview)())
        Next
    End Sub
End Class
