Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    <Fact>
    Public Sub StartShowsEachFileInItsColumnWithTheFirstLinkSelected()
        Dim main = StartMain(First, Second)
        Assert.Equal({"1", "2"}, main.cntListBox.Items.Cast(Of String))
        Assert.Equal({First(0), Second(0)}, main.linksListBox.Items.Cast(Of String))
        Assert.Equal({First(1), Second(1)}, main.descListBox.Items.Cast(Of String))
        Assert.Equal({First(2), Second(2)}, main.secsListBox.Items.Cast(Of String))
        Assert.Equal({First(3), Second(3)}, main.dechrsListBox.Items.Cast(Of String))
        Assert.Equal({First(4), Second(4)}, main.hrsminsecsListBox.Items.Cast(Of String))
        Assert.Equal(0, main.linksListBox.SelectedIndex)
        Assert.Equal({"https://www.amazon.com/b?_encoding=UTF8&tag=YOUR-AFFILIATE-TAG&linkCode=ur2&linkId=YOUR-LINK-ID&camp=1789&creative=9325&node=172282"}, Lines("browser.log", 1))
    End Sub

    <Fact>
    Public Sub HoursMinutesSecondsAreSavedAndReadBack()
        Dim main = StartMain(First, Second)
        main.hrsminsecsListBox.Items(1) = "1 hrs 2 mins"
        main.savhrminsec()
        Assert.Equal({"3 secs", "1 hrs 2 mins"}, Lines("hrmnsec.txt"))
        main.hrsminsecsListBox.Items.Clear()
        main.populathrminsecs()
        Assert.Equal({"3 secs", "1 hrs 2 mins"}, main.hrsminsecsListBox.Items.Cast(Of String))
    End Sub
End Class
