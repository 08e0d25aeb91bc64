' Runs media search and playlist building for the main form, plus a timer tick that refreshes its
' status labels. searchformedia reads a search term, clears the shared lists and starts BWsearch.
' The worker copies every path from mediasearch.mediafiles into lstfilesfound. The completion
' handler then filters those paths by searchfile and fills Searchlist. addmedia moves selected
' Searchlist rows into Playlist with their ID3 duration, and the button handlers reorder Playlist
' rows.
Imports WMPLib
Imports System.IO
Imports HundredMilesSoftware.UltraID3Lib
Imports System.Security.Principal
Imports System.Threading


Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    Private Sub BWsearch_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWsearch.DoWork
        ' Runs on the background thread and touches only lstfilesfound, not any control; the UI is
        ' filled later in RunWorkerCompleted, back on the form's thread.
        For Each mediafile In mediasearch.mediafiles
            lstfilesfound.Add(mediafile)
        Next
    End Sub

    Private Sub BWsearch_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWsearch.RunWorkerCompleted
        ' String.Contains is an ordinal, case-sensitive substring test on the full path. So "mix"
        ' matches C:\Music\mix1.mp3 but not Mix1.mp3, and "." matches every path that holds a dot.
        For Each lstItem As String In lstfilesfound
            If lstItem.Contains(searchfile) Then
                ' Column 0 holds the file name for display; subitem 1 keeps the full path, which
                ' addmedia later reads the tag from.
                Dim item As ListViewItem = Searchlist.Items.Add(Path.GetFileName(lstItem))
                item.SubItems.Add(lstItem)
            End If
        Next
        For Each item As ListViewItem In Searchlist.Items
            ' Drops the last four characters, which suits a dot plus a three-letter extension:
            ' "song.mp3" becomes "song", but "track.flac" becomes "track.".
            item.Text = item.Text.Remove(item.Text.Length - 4, 4)
        Next
        messagelabel.Text = "No Messages"
        logmessage(Searchlist.Items.Count & " Items Matched in search")
        ' FormatNumber defaults to two decimals with digit grouping, so with '.' as the decimal
        ' separator 1234 gives "1,234.00" and the Replace leaves "1,234".
        Label10.Text = "Media File(s) Found: " & FormatNumber(Searchlist.Items.Count).Replace(".00", "")
    End Sub


    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        searchformedia()
    End Sub

    Private Sub searchformedia()
        lstfilesfound.Clear()
        locationsfound.Clear()

        ' InputBox returns an empty string on Cancel, so both Cancel and blank input leave at the
        ' length check.
        searchfile = InputBox("Search For File(s):, To search for all files just enter a full stop", "Search", My.Settings.lastsearch)
        If searchfile.Length = 0 Then Exit Sub

        ' Saved before the search runs, so the next prompt offers this term as its default.
        My.Settings.lastsearch = searchfile
        My.Settings.Save()

        messagelabel.Text = "Adding Media, Please Wait..."

        TabControl1.SelectedIndex = 1

        Searchlist.Items.Clear()

        ' lstfilesfound and Searchlist were cleared first, so the completion handler only sees
        ' results from this run.
        BWsearch.RunWorkerAsync()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub timedatetimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timedatetimer.Tick
        'Code for clock and datetime
        DateLabel.Text = Now.Date.DayOfWeek.ToString() & "  " + Now.ToString("dd/MM/yyyy") 'Datetime label for media tab

        ' "hh" is the 12-hour format, so the suffix comes from Now.Hour: at 13:05:07 the label
        ' reads "01:05:07 PM".
        If Now.Hour < 12 Then
            timelabel.Text = Now.ToString("hh:mm:ss") & " AM"
        Else
            timelabel.Text = Now.ToString("hh:mm:ss") & " PM"
        End If

        'playlist item count label 
        playlistcountlabel.Text = "Playlist Items" & ":" & Playlist.Items.Count
        If Searchlist.Items.Count < 1 Then
            addtoplaybtn.Enabled = False
        ElseIf Searchlist.Items.Count > 0 Then
            addtoplaybtn.Enabled = True
        End If
        '==============================================================
        'Playlist Total Time
        calctotals() ' Calculate total playlist time

        'Display total playlist time
        Dim playlisttotal As TimeSpan = TimeSpan.Parse(PlaylistTimertotal.Text)
        ' The wall-clock time parsed as a TimeSpan is the time since midnight, so adding the
        ' playlist total gives the clock time at which the playlist ends.
        Dim clocktime As TimeSpan = TimeSpan.Parse(Now.ToString("HH:mm:ss"))
        Dim finishtime = playlisttotal + clocktime
        ' Removing three characters from index 5 cuts the seconds: "14:25:30" becomes "14:25".
        playtimelabel.Text = finishtime.ToString().Remove(5, 3) 'Display playlist total time 
        '===============================================================
        'track labels scroll animation
        If Setupform.scrolltxtbox.Checked = True Then
            Dim deck1label As String
            deck1label = P1Tracklabel.Text
            ' Each tick moves the last character to the front, so text longer than 18 characters
            ' rotates one step per tick: "abcdef" would become "fabcde".
            If deck1label.Length > 18 Then
                Dim lastLetter = deck1label.Substring(deck1label.Length - 1, 1)
                deck1label = deck1label.Substring(0, deck1label.Length - 1)
                deck1label = (lastLetter + deck1label)
                P1Tracklabel.Text = deck1label
            Else
                P1Tracklabel.Text = P1Tracklabel.Text.Replace("...", "")
            End If

        End If

        If Setupform.scrolltxtbox.Checked = True Then
            Dim deck2label As String
            deck2label = P2TrackLabel.Text
            ' Same rotation for deck 2, with a 24-character threshold.
            If deck2label.Length > 24 Then
                Dim lastLetter = deck2label.Substring(deck2label.Length - 1, 1)
                deck2label = deck2label.Substring(0, deck2label.Length - 1)
                deck2label = (lastLetter + deck2label)
                P2TrackLabel.Text = deck2label
            Else
                P2TrackLabel.Text = P2TrackLabel.Text.Replace("...", "")
            End If

        End If
        'Display next item in playlist 
        If Playlist.Items.Count > 0 Then
            ' The first playlist row is the next track; the count check below clears the label
            ' once the playlist is empty.
            Dim nextplay As String = Playlist.Items(0).SubItems(0).Text
            If nextplay <> "" Then
                Label2.Text = nextplay
            Else
                Label2.Text = ""
            End If

        End If
        If Playlist.Items.Count <= 0 Then
            Label2.Text = ""
        End If
        '==============================================================================
        'Labels According to the deck with focus
        Dim countdown As String = "()"

        ' Only the texts "Deck1" and "Deck2" choose a countdown; any other text leaves "()".
        If ToolStripLabel1.Text = "Deck1" Then
            countdown = P1CdownLabel.Text

        ElseIf ToolStripLabel1.Text = "Deck2" Then
            countdown = P2CdownLabel.Text

        End If
        'label for bottom of playlist according to deck with focus
        If ToolStripLabel1.Text = "Deck1" And deck1.playState = WMPPlayState.wmppsPlaying Then
            ' Deck 1 strips ".mp3" from the name while deck 2 shows the file name as is; states
            ' other than playing or stopped leave Label8 unchanged.
            Label8.Text = "(" & countdown & ")" & " " & Path.GetFileName(deck1.URL).Replace(".mp3", "")
        ElseIf ToolStripLabel1.Text = "Deck2" And deck2.playState = WMPPlayState.wmppsPlaying Then
            Label8.Text = "(" & countdown & ")" & " " & System.IO.Path.GetFileName(deck2.URL)
        ElseIf ToolStripLabel1.Text = "Deck1" And deck1.playState = WMPPlayState.wmppsStopped Then
            Label8.Text = ""
        ElseIf ToolStripLabel1.Text = "Deck2" And deck2.playState = WMPPlayState.wmppsStopped Then
            Label8.Text = ""
        End If
    End Sub


    Private Sub addtoplaybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addtoplaybtn.Click
        addmedia()
    End Sub

    Private Sub addmedia()
        Me.Cursor = Cursors.WaitCursor

        ' A selection of 100 or more rows is refused before anything is added, so at most 99 rows
        ' go through in one call.
        If Searchlist.SelectedItems.Count >= 100 Then
            MessageBox.Show("No more then 100 Items can be added at a time", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        ' One tag reader instance is reused for every file in the loop.
        Dim fileInfo As New UltraID3

        Dim item As ListViewItem
        Dim itm As ListViewItem

        ' Starts at the selection size and drops by one for each file whose tag read fails, so the
        ' log reports only the rows actually added.
        Dim addedcount As Integer = Searchlist.SelectedItems.Count

        For Each item In Searchlist.SelectedItems

            ' The playlist row is added before the tag read. If Read throws, the row is taken
            ' out again, the failure is logged and the search row is kept.
            Dim listIt = Playlist.Items.Add(item.Text)

            Try
                fileInfo.Read(item.SubItems(1).Text)

                ' Playlist columns: name, an empty column, the duration, then the full path
                ' subitem taken from the search row.
                listIt.SubItems.Add("")
                listIt.SubItems.Add(fileInfo.Duration.ToString)
                listIt.SubItems.Add(item.SubItems(1))


                ' Removing the search row also drops it from SelectedItems; the loop goes on
                ' through the rows selected when it began.
                item.Remove()
            Catch ex As Exception
                listIt.Remove()
                addedcount = addedcount - 1
                logmessage("Can't Add File " & ex.Message)
            End Try

        Next
        ' Runs over every playlist row, not just the rows added in this call.
        For Each itm In Playlist.Items
            itm.Text = itm.Text.Replace(".mp3", "")
        Next

        Me.Cursor = Cursors.Default
        logmessage("Added:" & addedcount & " Items To Playlist")
    End Sub

    Private Sub Mainform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Empty settings are filled with default percentages, so later code finds a value on first
        ' run.
        If My.Settings.fadeperc = "" Then
            My.Settings.fadeperc = "90%"
        End If
        If My.Settings.flashperc = "" Then
            My.Settings.flashperc = "85%"
        End If
        If My.Settings.talkover = "" Then
            My.Settings.talkover = "40%"
        End If
        'display logged messages
        logmessage("Application Started")
        addmessage("Rapid DJ Beta " & My.Application.Info.Version.ToString)
        'unload players for clean start
        playerfunctions.unloaddeck1()
        playerfunctions.unloaddeck2()

        If My.Settings.betaversion = True Then
            betaform.ShowDialog()
        End If

        readmediafiles()

    End Sub

    Private Sub RemoveItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemToolStripMenuItem.Click
        For Each lvi As ListViewItem In Playlist.SelectedItems
            ' The index check skips rows that are no longer in the list.
            If lvi.Index > -1 Then lvi.Remove()
        Next
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Reuses the menu handler so both controls remove rows the same way.
        RemoveItemToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Me.Playlist.Items.Count > 0 Then
            Try
                Dim itm As ListViewItem, myIdx As Integer, newIdx As Integer
                ' SelectedItems(0) throws when nothing is selected, and the empty Catch turns the
                ' click into a no-op; only the first selected row moves.
                itm = Me.Playlist.SelectedItems(0)
                myIdx = Me.Playlist.Items.IndexOf(itm)
                newIdx = myIdx + 1
                ' With five rows and the last one selected (index 4), newIdx is 5, which is not
                ' below 5, so the row stays put.
                If newIdx < Me.Playlist.Items.Count Then
                    Me.Playlist.Items.Remove(itm)
                    Me.Playlist.Items.Insert(newIdx, itm)
                End If
            Catch ex As Exception
            End Try
        End If

        ' Focus goes back to the list so the moved row stays highlighted for the next click.
        Playlist.Select()

    End Sub


    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If Me.Playlist.Items.Count > 0 Then
            Try
                Dim itm As ListViewItem, myIdx As Integer, newIdx As Integer
                itm = Me.Playlist.SelectedItems(0)
                myIdx = Me.Playlist.Items.IndexOf(itm)
                newIdx = myIdx - 1
                ' The row at index 0 cannot move up; any other row swaps with the one above it.
                If myIdx > 0 Then
                    Me.Playlist.Items.Remove(itm)
                    Me.Playlist.Items.Insert(newIdx, itm)
                End If
            Catch ex As Exception

            End Try
        End If

        Playlist.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Me.Playlist.Items.Count > 0 Then
            Try
                Dim itm As ListViewItem
                itm = Me.Playlist.SelectedItems(0)
                ' The selected row is taken out and put back at index 0, so it becomes the next
                ' item shown in Label2.
                itm.Remove()
                Me.Playlist.Items.Insert(0, itm)

            Catch ex As Exception

            End Try
        End If

        Playlist.Select()
    End Sub

    Private Sub ItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
