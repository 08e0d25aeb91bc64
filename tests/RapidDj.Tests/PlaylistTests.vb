''' <summary>
''' Exercises the Playlist menu and the row buttons on the main window's Playlist ListView, reading
''' results back through the Row, Names and Pick helpers. Files are written into the Media folder
''' first, and then added through the file, input or question dialogs, which Answer fills in in the
''' order they appear. The test data covers the edge cases: an 8 kHz WAV of known length, unreadable
''' or deleted files, bad counts for random tracks, and M3U files with blank lines or missing
''' entries.
''' </summary>
Public Class PlaylistTests
    ''' <summary>
    ''' Returns every column of one row as text. As the assertions below show, the columns are name,
    ''' note, duration and full path.
    ''' </summary>
    Private Shared Function Row(ByVal index As Integer) As String()
        Return Main.Playlist.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    Private Shared Function Names() As String()
        Return Main.Playlist.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text).ToArray()
    End Function

    ''' <summary>
    ''' Clears the selection first so that exactly one row, the first whose text equals name, is
    ''' selected for the next button or menu click.
    ''' </summary>
    Private Shared Sub Pick(ByVal name As String)
        Main.Playlist.SelectedItems.Clear()
        Main.Playlist.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = name).Selected = True
    End Sub

    ' Writes an M3U playlist and loads it with Playlist > Load Playlist, answering the question to
    ' clear first when one is given.
    Private Shared Sub LoadPlaylist(ByVal m3u As String, ByVal lines As String(), Optional ByVal clear As String = Nothing)
        ' The two answers must be queued in the order the dialogs appear, because only the first
        ' queued timer acts. The file dialog comes first, and the clear question follows only when
        ' the playlist already has rows.
        IO.File.WriteAllLines(m3u, lines)
        Answer(Nothing, "Open", m3u)
        If clear IsNot Nothing Then Answer("Clear List", clear)
        Main.LoadPlaylistToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub AddManualTrackWavFilterListsWavFilesAndAddsTheirRow()
        Ui.Run(Sub()
                   ShowMain()
                   ' A 12 second WAV file: 8 kHz, 16 bit, mono
                   Dim wav As String = IO.Path.Combine(Media, "drum loop.wav")
                   ' The RIFF size is 36 header bytes plus the data. The byte rate is 8000 samples
                   ' x 1 channel x 2 bytes = 16000, and 192000 data bytes / 16000 = 12 seconds,
                   ' which gives the expected "00:00:12".
                   Using writer As New IO.BinaryWriter(IO.File.Create(wav))
                       writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
                       writer.Write(36 + 192000)
                       writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                       writer.Write(16)
                       writer.Write(CShort(1))
                       writer.Write(CShort(1))
                       writer.Write(8000)
                       writer.Write(16000)
                       writer.Write(CShort(2))
                       writer.Write(CShort(16))
                       writer.Write(Text.Encoding.ASCII.GetBytes("data"))
                       writer.Write(192000)
                       writer.Write(New Byte(191999) {})
                   End Using
                   ' 100 zero bytes make a .wma that should not be listed under the WAV filter,
                   ' and whose tags cannot be read when it is opened directly.
                   IO.File.WriteAllBytes(IO.Path.Combine(Media, "voice note.wma"), New Byte(99) {})
                   Dim listed As String() = Nothing
                   Answer(Sub(dialog)
                              Entry(dialog).Text = Media
                              Click(dialog, "Open")
                              ' Opening the folder first lists it. The filter box starts at "Mp3
                              ' Files", and index 2 is the filter under which only drum loop.wav
                              ' is expected.
                              All(dialog).OfType(Of ComboBox)().First(Function(c) c.Text = "Mp3 Files").SelectedIndex = 2
                              Dim view As ListView = All(dialog).OfType(Of ListView)().Single()
                              ' The list view fills after the folder is opened, so the answer
                              ' waits for it before reading the names.
                              WaitFor(Function() view.Items.Count > 0)
                              listed = view.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                              Entry(dialog).Text = "drum loop.wav"
                              Click(dialog, "Open")
                          End Sub)
                   Main.AddManualTrackToolStripMenuItem.PerformClick()
                   Assert.Equal({"drum loop.wav"}, listed)
                   ' A WAV with no tags is listed by its upper-cased file name, with an empty note
                   ' column.
                   Assert.Equal({"DRUM LOOP.WAV", "", "00:00:12", wav}, Row(0))
                   ' A file whose tags can't be read adds no row.
                   Answer(Nothing, "Open", IO.Path.Combine(Media, "voice note.wma"))
                   Main.AddManualTrackToolStripMenuItem.PerformClick()
                   Assert.Equal(1, Main.Playlist.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRandomTracksAddsTheCountAskedFromTheDatabase()
        Ui.Run(Sub()
                   ShowMain()
                   ' These files have no ID3 tag, so each row is expected to show the file name
                   ' without its extension.
                   Dim paths As String() = {Mp3("one.mp3", 5), Mp3("two.mp3", 5)}
                   MakeDatabase()
                   ' The input box receives "2", which is within both the 1–100 range and the two
                   ' files the database holds.
                   Answer(Nothing, "OK", "2")
                   Main.AddRandomTracksToolStripMenuItem.PerformClick()
                   Assert.Equal(2, Main.Playlist.Items.Count)
                   For i As Integer = 0 To 1
                       Assert.Contains(Row(i)(3), paths)
                       Assert.Equal({IO.Path.GetFileNameWithoutExtension(Row(i)(3)), "", "00:00:05"}, Row(i).Take(3))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRandomTracksRefusesTextZeroOverAHundredAndMoreThanTheDatabaseHolds()
        Ui.Run(Sub()
                   ShowMain()
                   Mp3("one.mp3", 5)
                   Mp3("two.mp3", 5)
                   MakeDatabase()
                   ' Each pair gives the typed value and the message it must produce. "256" gets
                   ' the numbers-only message, not the over-100 one. "3" asks for more than the
                   ' two files in the database.
                   For Each refusal In {({"abc", "Must Only enter Numbers 1-100 "}),
                                         ({"0", "Must Enter A Value more then 1"}),
                                        ({"101", "No more then 100 tracks allowed at one time"}),
                                        ({"256", "Must Only enter Numbers 1-100 "}),
                                        ({"3", "2 Files In The Database" & Chr(13) & "please Add more files to database"})}
                       Answer(Nothing, "OK", refusal(0))
                       ' A second OK answers the error box that follows the input box.
                       Answer(Nothing, "OK")
                       Main.AddRandomTracksToolStripMenuItem.PerformClick()
                       Assert.Equal(refusal(1), Seen.Last())
                   Next
                   Assert.Equal(0, Main.Playlist.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlaylistRowsMoveTakeNotesAndAreRemovedAndCleared()
        Ui.Run(Sub()
                   ShowMain()
                   ' The assertions show what each button does. From A B C D with C picked:
                   ' Button15 gives A C B D (up), Button16 gives A B C D (down), Button9 gives C A
                   ' B D (top) and Button17 gives A B D C (bottom).
                   AddTracks(5, "a", "b", "c", "d")
                   Pick("C")
                   Main.Button15.PerformClick()
                   Assert.Equal({"A", "C", "B", "D"}, Names())
                   Pick("C")
                   Main.Button16.PerformClick()
                   Assert.Equal({"A", "B", "C", "D"}, Names())
                   Pick("C")
                   Main.Button9.PerformClick()
                   Assert.Equal({"C", "A", "B", "D"}, Names())
                   Pick("C")
                   Main.Button17.PerformClick()
                   Assert.Equal({"A", "B", "D", "C"}, Names())
                   Pick("B")
                   ' The note is stored upper-cased in column 1, and the row turns blue.
                   Answer(Nothing, "OK", "intro")
                   Main.AddNoteToTrackToolStripMenuItem.PerformClick()
                   Assert.Equal("INTRO", Row(1)(1))
                   Assert.Equal(Color.Blue, Main.Playlist.Items(1).ForeColor)
                   Pick("D")
                   Main.Button18.PerformClick()
                   Assert.Equal({"A", "B", "C"}, Names())
                   ' Answering No leaves all three rows. Only Yes clears them.
                   Answer(Nothing, "No")
                   Main.ClearPlaylistToolStripMenuItem.PerformClick()
                   Assert.Equal(3, Main.Playlist.Items.Count)
                   Answer(Nothing, "Yes")
                   Main.ClearPlaylistToolStripMenuItem.PerformClick()
                   Assert.Equal(0, Main.Playlist.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedPlaylistLoadsBackItsTracks()
        Ui.Run(Sub()
                   ShowMain()
                   Dim paths As String() = AddTracks(5, "a", "b")
                   Dim m3u As String = IO.Path.Combine(Media, "list.M3U")
                   Answer(Nothing, "Save", m3u)
                   Main.SavePlaylistToolStripMenuItem.PerformClick()
                   ' The saved file holds one full path per row, followed by a trailing empty
                   ' line.
                   Assert.Equal({paths(0), paths(1), ""}, IO.File.ReadAllLines(m3u))
                   Answer(Nothing, "Yes")
                   Main.ClearPlaylistToolStripMenuItem.PerformClick()
                   Answer(Nothing, "Open", m3u)
                   Main.LoadPlaylistToolStripMenuItem.PerformClick()
                   ' Rows loaded from a playlist show the ID3 title as written, here lower-case
                   ' "a".
                   Assert.Equal({"a", "", "00:00:05", paths(0)}, Row(0))
                   Assert.Equal({"b", "", "00:00:05", paths(1)}, Row(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadPlaylistSkipsBlankLinesAndAsksToClearOnlyAFullPlaylist()
        Ui.Run(Sub()
                   ShowMain()
                   Dim m3u As String = IO.Path.Combine(Media, "list.M3U")
                   Dim lines As String() = {Mp3("a.mp3", 5), "", Mp3("b.mp3", 5), ""}
                   ' The playlist is empty on the first load, so no clear question is asked and
                   ' only the open dialog is answered.
                   LoadPlaylist(m3u, lines)
                   Assert.Equal({"a", "b"}, Names())
                   Assert.DoesNotContain("Clear Playlist before load?", Seen)
                   ' No appends the two tracks to the two already listed, and Yes replaces them.
                   LoadPlaylist(m3u, lines, "No")
                   Assert.Equal("Clear Playlist before load?", Seen.Last())
                   Assert.Equal({"a", "b", "a", "b"}, Names())
                   LoadPlaylist(m3u, lines, "Yes")
                   Assert.Equal({"a", "b"}, Names())
                   ' A missing file is left out and the rest still load.
                   LoadPlaylist(m3u, {IO.Path.Combine(Media, "gone.mp3"), Mp3("c.mp3", 5)}, "No")
                   Assert.Equal({"a", "b", "c"}, Names())
                   ' The cursor is expected to be back to default after a load that skipped a
                   ' file.
                   Assert.Equal(Cursors.Default, Main.Cursor)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenFileLocationHandsTheRowsFolderToTheShell()
        Ui.Run(Sub()
                   ShowMain()
                   AddTracks(5, "a")
                   ' With no row selected there is no folder to open.
                   Main.ToolStripMenuItem1.PerformClick()
                   Pick("A")
                   ' There is no file manager on this machine, so the shell refuses the folder.
                   Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Main.ToolStripMenuItem1.PerformClick())
               End Sub)
    End Sub
End Class
