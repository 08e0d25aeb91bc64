''' <summary>
''' Builds the media database with MakeDatabase from files written into Media, then searches through
''' the Search helper, which waits until Label10 changes from its empty caption. Results land in
''' Searchlist, and the add actions move the selected rows into Playlist, logging the count. The
''' tests cover a term that matches one file, a move that skips a row whose file was deleted after
''' the search, and the refusal to add 100 rows at once.
''' </summary>
Public Class SearchTests
    <Fact>
    Public Sub SearchListsMatchingMediaFromTheDatabase()
        Ui.Run(Sub()
                   ShowMain()
                   Dim one As String = Mp3("one.mp3", 5)
                   Mp3("two.wav", 5)
                   MakeDatabase()
                   ' "one" matches only one.mp3, so the count, the name column and the path in
                   ' SubItems(1) all describe that file.
                   Search("one")
                   Assert.Equal("Media File(s) Found: 1", Main.Label10.Text)
                   Assert.Equal("one", Main.Searchlist.Items(0).Text)
                   Assert.Equal(one, Main.Searchlist.Items(0).SubItems(1).Text)
                   Assert.Contains("1 Items Matched in search", Main.Logtextbox.Text)
                   Assert.Equal("one", Settings.lastsearch)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectedSearchRowsMoveToThePlaylistWithTheirDurations()
        Ui.Run(Sub()
                   ShowMain()
                   Dim paths As String() = {Mp3("one.mp3", 5), Mp3("two.mp3", 7)}
                   MakeDatabase()
                   ' "." matches every file name, since each has an extension.
                   Search(".")
                   Main.SelectAllToolStripMenuItem.PerformClick()
                   ' Select All enables addtoplaybtn through the form's own events, so the test
                   ' waits for it before adding.
                   WaitFor(Function() Main.addtoplaybtn.Enabled)
                   Main.AddSelectedItemsToolStripMenuItem.PerformClick()
                   Assert.Equal(0, Main.Searchlist.Items.Count)
                   ' Rows are sorted by name first, so the assertions do not depend on the order
                   ' in which the rows were added.
                   Dim rows = Main.Playlist.Items.Cast(Of ListViewItem)().OrderBy(Function(r) r.Text)
                   Assert.Equal({"00:00:05", "00:00:07"}, rows.Select(Function(r) r.SubItems(2).Text))
                   Assert.Equal(paths, rows.Select(Function(r) r.SubItems(3).Text))
                   Assert.Contains("Added:2 Items To Playlist", Main.Logtextbox.Text)

                   ' A first row whose tags can't be read stays behind; the rows after it still move.
                   Search(".")
                   ' The second search refills the list, and the test waits for both rows and the
                   ' button before touching a file.
                   WaitFor(Function() Main.Searchlist.Items.Count = 2 AndAlso Main.addtoplaybtn.Enabled)
                   Dim gone As String = Main.Searchlist.Items(0).SubItems(1).Text
                   ' Deleting the file behind the first row makes its tags unreadable. That row
                   ' stays in Searchlist while the other row moves to the end of Playlist.
                   IO.File.Delete(gone)
                   Main.SelectAllToolStripMenuItem.PerformClick()
                   Main.AddSelectedItemsToolStripMenuItem.PerformClick()
                   Assert.Equal({gone}, Main.Searchlist.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(1).Text))
                   Assert.Equal(paths.Except({gone}), {Main.Playlist.Items(Main.Playlist.Items.Count - 1).SubItems(3).Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub AddingAHundredSearchRowsAtOnceIsRefused()
        Ui.Run(Sub()
                   ShowMain()
                   For i As Integer = 1 To 100
                       Mp3(i & ".mp3", 1)
                   Next
                   MakeDatabase()
                   ' Exactly 100 rows are selected, so the limit refuses a count of 100 itself,
                   ' and both lists are left unchanged.
                   Search(".")
                   Main.SelectAllToolStripMenuItem.PerformClick()
                   WaitFor(Function() Main.addtoplaybtn.Enabled)
                   Answer("Error", "OK")
                   Main.addtoplaybtn.PerformClick()
                   Assert.Equal("No more then 100 Items can be added at a time", Seen.Last())
                   Assert.Equal(0, Main.Playlist.Items.Count)
                   Assert.Equal(100, Main.Searchlist.Items.Count)
               End Sub)
    End Sub
End Class
