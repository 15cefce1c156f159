Public Class ListTests
    Implements IDisposable

    Private Const OrderPage As String = "http://www.ixravosoftware.com/ChristmasLinkPlayer.html"

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    Private Shared Function Columns(main As Form1) As ListBox()
        Return {main.cntListBox, main.linksListBox, main.descListBox, main.hrsminsecsListBox, main.dechrsListBox, main.secsListBox}
    End Function

    <Fact>
    Public Sub GatedJobsAskForPurchaseWithoutALicence()
        Dim main = StartMain(First, Second)
        Dim question = "You must purchase Christmas Link Player" & vbCr & "online to access this feature. Continue without" & vbCr & "being to access this feature and other features?"
        For Each item In {main.AddItemToolStripMenuItem, main.AddLiToolStripMenuItem, main.adlnkmouseMenu, main.RemoveSelectedToolStripMenuItem, main.RemovemouseMenuItem, main.RemoveSelectedDescToolStripMenuItem}
            Assert.Equal({question}, Boxes(AddressOf item.PerformClick, "Yes"))
            Assert.Equal({question}, Boxes(AddressOf item.PerformClick, "No"))
        Next
        Assert.Empty(Application.OpenForms.OfType(Of adlink)())
        Assert.Equal(2, main.linksListBox.Items.Count)
        Assert.Equal(Enumerable.Repeat(OrderPage, 6), Lines("browser.log", 7).Skip(1))

        Clipboard.Clear()
        Assert.Equal({question}, Boxes(AddressOf main.CopyMenuItem.PerformClick, "Yes"))
        Assert.False(Clipboard.ContainsText())
        Assert.Equal({question}, Boxes(AddressOf main.CopyMenuItem.PerformClick, "No"))
        Assert.Equal(First(0), Clipboard.GetText())
        Assert.Equal({OrderPage, OrderPage}, Lines("browser.log", 8).Skip(6))
    End Sub

    <Fact>
    Public Sub AddLinkChecksDownloadsTheTitleAndAppendsTheLengths()
        Dim server = Serve(Function(query) "<meta name=""title"" content=""Jingle Bells &amp; more"">")
        Dim page = server.Prefixes.First() & "youtube/watch?v=new"
        Dim main = StartMain(First, Second)
        main.paidBox.Checked = True
        main.AddItemToolStripMenuItem.PerformClick()
        Dim adder = Only(Of adlink)()
        For Each refused In {({"", "not a YouTube link"}), ({"http://127.0.0.1/other", "not a YouTube link"}), ({"ftp://youtube.com/x", "Not a valid link"}), ({First(0), "Link already exists in list."})}
            adder.TextBox1.Text = refused(0)
            Assert.Equal({refused(1)}, Boxes(AddressOf adder.linkadButton.PerformClick))
        Next
        Assert.Equal(2, main.linksListBox.Items.Count)

        adder.TextBox1.Text = page
        adder.linkadButton.PerformClick()
        server.Stop()
        Assert.Equal({First(0), Second(0), page}, Lines("Links.txt"))
        Assert.Equal("Jingle Bells amp more", CStr(main.descListBox.Items(2)))
        Assert.False(main.Enabled)
        Dim lengths = Only(Of scnds)()
        For Each total In {"", "."}
            lengths.totalTextBox.Text = total
            Assert.Equal({"Please enter video length in seconds."}, Boxes(AddressOf lengths.Button1.PerformClick))
        Next
        lengths.hoursTextBox.Text = "1.5"
        lengths.minstextbox.Text = "."
        lengths.calkButton.PerformClick()
        Assert.Equal("5400", lengths.totalTextBox.Text)
        lengths.hoursTextBox.Text = ""
        lengths.minstextbox.Text = "1"
        lengths.secsTextBox.Text = "30"
        lengths.calkButton.PerformClick()
        Assert.Equal("90", lengths.totalTextBox.Text)
        lengths.Button1.PerformClick()

        Assert.True(main.Enabled)
        Assert.Equal({"1", "2", "3"}, main.cntListBox.Items.Cast(Of String))
        Assert.Equal({First(1), Second(1), "Jingle Bells amp more"}, Lines("Descs.txt"))
        Assert.Equal({"3", "4", "90"}, Lines("Secs.txt"))
        Assert.Equal({"0.05 mins", "0.07 mins", "1.5 mins"}, Lines("Time.txt"))
        Assert.Equal({"3 secs", "4 secs", "1 mins 30 secs"}, Lines("hrmnsec.txt"))
        Assert.All(Columns(main), Sub(c) Assert.Equal(2, c.SelectedIndex))
        Assert.Empty(Application.OpenForms.OfType(Of adlink)())
        main.AddItemToolStripMenuItem.PerformClick()
        Assert.True(Only(Of adlink)().Visible)
    End Sub

    <Fact>
    Public Sub AddLinkTakesTheLinkBackWhenThePageGivesNoTitle()
        Dim server = Serve(Function(query) If(query.Contains("kanji"), "<meta name=""title"" content=""ジングル"">", ""))
        Dim site = server.Prefixes.First()
        Dim main = StartMain(First, Second)
        main.paidBox.Checked = True
        main.AddItemToolStripMenuItem.PerformClick()
        Dim adder = Only(Of adlink)()
        ' No server on port 9, and a page with no title tag
        For Each page In {"http://127.0.0.1:9/youtube/watch?v=gone", site & "youtube/watch?v=none"}
            adder.TextBox1.Text = page
            Assert.Equal({"Error downloading"}, Boxes(AddressOf adder.linkadButton.PerformClick))
            Assert.Equal({First(0), Second(0)}, Lines("Links.txt"))
            Assert.True(adder.linkadButton.Enabled)
        Next
        Assert.Empty(Application.OpenForms.OfType(Of scnds)())
        adder.Button2.PerformClick()
        Assert.Equal(2, main.secsListBox.Items.Count)

        ' A title with no letter that the filter keeps gives an empty description
        adder.TextBox1.Text = site & "youtube/watch?v=kanji"
        adder.linkadButton.PerformClick()
        server.Stop()
        Assert.Equal({First(1), Second(1), ""}, Lines("Descs.txt"))

        ' A length typed only into Total Seconds goes into every column as seconds alone
        Dim lengths = Only(Of scnds)()
        Assert.True(lengths.Visible)
        lengths.totalTextBox.Text = "213"
        lengths.Button1.PerformClick()
        Assert.Equal({"3", site & "youtube/watch?v=kanji", "", "213 secs", "3.55 mins", "213"}, Columns(main).Select(Function(c) CStr(c.Items(2))))
        Assert.All(Columns(main), Sub(c) Assert.Equal(2, c.SelectedIndex))
        Assert.Equal({"3 secs", "4 secs", "213 secs"}, Lines("hrmnsec.txt"))
        Assert.Equal({"0.05 mins", "0.07 mins", "3.55 mins"}, Lines("Time.txt"))
        Assert.Equal({"3", "4", "213"}, Lines("Secs.txt"))
        Assert.Equal({First(0), Second(0), site & "youtube/watch?v=kanji"}, Lines("Links.txt"))
    End Sub

    <Fact>
    Public Sub RemoveTakesTheRowOutOfEveryColumnAndFile()
        Dim main = StartMain(First, Second, Third)
        main.paidBox.Checked = True
        main.linksListBox.SelectedIndex = -1
        Assert.Equal({"Link not selected"}, Boxes(AddressOf main.RemoveSelectedToolStripMenuItem.PerformClick))
        main.linksListBox.SelectedIndex = 1
        Assert.Single(Boxes(AddressOf main.RemoveSelectedDescToolStripMenuItem.PerformClick, "No"))
        Assert.Equal(3, main.linksListBox.Items.Count)
        Assert.Equal({"Are you sure you want to remove the selected link?"}, Boxes(AddressOf main.RemovemouseMenuItem.PerformClick, "Yes"))

        Assert.All(Columns(main), Sub(c) Assert.Equal(2, c.Items.Count))
        Assert.Equal({First(0), Third(0)}, Lines("Links.txt"))
        Assert.Equal({First(1), Third(1)}, Lines("Descs.txt"))
        Assert.Equal({First(2), Third(2)}, Lines("Secs.txt"))
        Assert.Equal({First(3), Third(3)}, Lines("Time.txt"))
        Assert.Equal({First(4), Third(4)}, Lines("hrmnsec.txt"))
        Assert.Equal(0, main.linksListBox.SelectedIndex)
    End Sub

    <Fact>
    Public Sub CopyPutsTheSelectedLinkOnTheClipboard()
        Dim main = StartMain(First, Second)
        main.paidBox.Checked = True
        main.linksListBox.SelectedIndex = 1
        main.CopyMenuItem.PerformClick()
        Assert.Equal(Second(0), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub EditReplacesTheSelectedRowInItsColumnAndFile()
        Dim main = StartMain(First, Second)
        main.linksListBox.SelectedIndex = 1

        main.EdtLinkToolStripMenuItem.PerformClick()
        Dim link = Only(Of Editor)()
        Assert.Equal({"No link entered"}, Boxes(AddressOf link.edtrButton.PerformClick))
        link.TextBox2.Text = "www.youtube.com/watch?v=new"
        Assert.Equal({"Not a valid link"}, Boxes(AddressOf link.edtrButton.PerformClick))
        link.TextBox2.Text = "https://www.youtube.com/watch?v=new"
        link.edtrButton.PerformClick()
        Assert.Equal({First(0), "https://www.youtube.com/watch?v=new"}, Lines("Links.txt"))

        For Each item In {main.EdtSelectedToolStripMenuItem, main.edtdescmouseMenu}
            main.linksListBox.SelectedIndex = 1
            item.PerformClick()
            Dim desc = Only(Of edtdesc)()
            Assert.Equal({"No information entered"}, Boxes(AddressOf desc.edtrButton.PerformClick))
            desc.TextBox2.Text = item.Name
            desc.edtrButton.PerformClick()
            Assert.Equal({First(1), item.Name}, Lines("Descs.txt"))
        Next

        main.linksListBox.SelectedIndex = 1
        main.edtsecsMenuItem.PerformClick()
        Dim secs = Only(Of edtsecs)()
        Assert.Equal({"No numeric seconds entered"}, Boxes(AddressOf secs.Button1.PerformClick))
        secs.TextBox2.Text = "5400"
        secs.Button1.PerformClick()
        Assert.Equal({First(2), "5400"}, Lines("Secs.txt"))

        For Each length In {({"90", "1.5 mins"}), ({"5400", "1.5 hrs"})}
            main.linksListBox.SelectedIndex = 1
            main.edttimMenuItem.PerformClick()
            Dim tim = Only(Of edttim)()
            Assert.Equal("1", tim.nmbrBox.Text)
            Assert.Equal({"Please enter video length in seconds."}, Boxes(AddressOf tim.Button1.PerformClick))
            tim.totalTextBox.Text = length(0)
            Assert.Equal({length(1)}, Boxes(AddressOf tim.Button1.PerformClick))
            Assert.Equal({First(3), length(1)}, Lines("Time.txt"))
        Next

        main.linksListBox.SelectedIndex = 1
        main.ToolStripMenuItem6.PerformClick()
        Dim hms = Only(Of edthrsminsecs)()
        hms.doneButton.PerformClick()
        Assert.Equal({First(4), Second(4)}, main.hrsminsecsListBox.Items.Cast(Of String))
        hms.minstextbox.Text = "90"
        hms.doneButton.PerformClick()
        Assert.Equal({First(4), "90 mins"}, Lines("hrmnsec.txt"))

        main.linksListBox.SelectedIndex = -1
        Assert.Equal({"Time not selected!", "Total time not selected!", "Seconds not selected!", "Description not selected", "Link not selected"},
                     Boxes(Sub()
                               main.edttimMenuItem.PerformClick()
                               main.ToolStripMenuItem6.PerformClick()
                               main.edtsecsMenuItem.PerformClick()
                               main.EdtSelectedToolStripMenuItem.PerformClick()
                               main.EdtLinkToolStripMenuItem.PerformClick()
                           End Sub))
    End Sub

    <Fact>
    Public Sub FindSelectsTheFirstDescriptionHoldingTheText()
        Dim main = StartMain(First, Second, Third)
        ' Enter in the box raises its Click, then its KeyUp, as the running program delivers it
        Dim enter = Sub()
                        main.FnToolStripMenuItem.PerformClick()
                        main.FnToolStripMenuItem.GetType().GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.FnToolStripMenuItem, {New KeyEventArgs(Keys.Enter)})
                    End Sub
        main.FnToolStripMenuItem.Text = "ond so"
        enter()
        Assert.All(Columns(main), Sub(c) Assert.Equal(1, c.SelectedIndex))
        main.FnToolStripMenuItem.Text = "Carol"
        Assert.Equal({"Description not found"}, Boxes(enter))
        Assert.All(Columns(main), Sub(c) Assert.Equal(1, c.SelectedIndex))
    End Sub

    <Fact>
    Public Sub ChoosingARowInAnyColumnSelectsItInAll()
        Dim main = StartMain(First, Second, Third)
        Dim row = 2
        For Each chosen In Columns(main)
            chosen.ClearSelected()
            chosen.SelectedIndex = row
            Assert.All(Columns(main), Sub(c) Assert.Equal({row}, c.SelectedIndices.Cast(Of Integer)))
            row = (row + 1) Mod 3
        Next
    End Sub

    <Fact>
    Public Sub ViewFirstUndoesFullAndSection()
        Dim main = StartMain(First, Second)
        Dim places = Columns(main).Select(Function(c) c.Bounds).ToList()
        main.FllToolStripMenuItem.PerformClick()
        Assert.All(Columns(main), Sub(c) Assert.Equal(23, c.Top))
        main.FrstMenuItem.PerformClick()
        Assert.Equal(places, Columns(main).Select(Function(c) c.Bounds))
        main.SectionMenuItem.PerformClick()
        Assert.All(Columns(main), Sub(c) Assert.Equal(main.Height \ 2 - 50, c.Top))
        main.FrstMenuItem.PerformClick()
        Assert.Equal(places, Columns(main).Select(Function(c) c.Bounds))
    End Sub
End Class
