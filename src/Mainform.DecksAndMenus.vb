' Event handlers for a two-deck media player form, where deck1 and deck2 are Windows Media Player
' controls, each with play, stop, pause, cue and volume controls, and a per-deck timer copies the
' play position into progress bars, sliders and labels. The Playlist list view holds one row per
' track with columns for name, note, duration and full path; rows come from file dialogs or .M3U
' text files whose tags are read with UltraID3, and are saved back as one path per line.
' ToolStripLabel1 names the deck on air: AutoPlay_Tick enables fadeplayer once that deck passes
' the set percentage, and fadeplayer_Tick lowers its volume, starts the other deck part-way down,
' then unloads the first deck and flips the label. Messages pass through a queue that
' MessagesTimer drains into a label and a history list, while logmessage appends to a log box.
Imports HundredMilesSoftware.UltraID3Lib
Imports System.IO
Imports System.Text
Imports System.Threading
Imports XComponent.SliderBar

Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

#Region "Globals"

#End Region

#Region "Buttons"

    ' Moves selected track to the end of the playlist
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If Playlist.Items.Count > 0 Then
            Try

                ' With nothing selected, SelectedItems(0) throws and the catch below leaves the
                ' list unchanged.
                Dim lvi As ListViewItem = Playlist.SelectedItems(0)
                ' The target index is taken before removal, so it is the last slot once the item
                ' is out, e.g. with 5 items index 4 is computed, 4 remain after Remove, and
                ' Insert(4) appends the item at the end.
                Dim index As Integer = Playlist.Items.Count - 1
                lvi.Remove()
                Playlist.Items.Insert(index, lvi)
            Catch ex As Exception
            End Try
            ' Focus goes back to the list so the moved item stays highlighted.
            Playlist.Select()
        End If

    End Sub

#End Region

#Region "Menustrips"

    Private Sub AddSelectedItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSelectedItemsToolStripMenuItem.Click
        ' Reuses the add button's handler, so the menu and the button always add the same way.
        addtoplaybtn.PerformClick()
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Timers"

    'Timer used to make play buttons flash blue when a track is loaded
    Private Sub Flashbuttons_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flashbuttons.Tick

        'Button 1 - Flash Routine - Player1
        If P1StatusLabel.Text = "Track Loaded" Then
            ' Each tick flips between two colours, so the flash rate equals the timer interval;
            ' the flash keeps going only while the status label reads exactly "Track Loaded".
            If Button1.BackColor = Color.SkyBlue Then
                Button1.BackColor = Color.White
            Else
                Button1.BackColor = Color.SkyBlue
            End If
        End If

        'Button 37 - Flash Routine - Player2
        If P2StatusLabel.Text = "Track Loaded" Then
            If Button37.BackColor = Color.SkyBlue Then
                Button37.BackColor = Color.White
            Else
                Button37.BackColor = Color.SkyBlue
            End If
        End If

        'Makes autoplay icon flash if autoplay is on
        If autoplayon.Checked = True Then
            ' Green and black alternate while autoplay is on, and the off branch below pins the
            ' colour to black so the flash stops in whichever phase it was in.
            If autoplaybtn.ForeColor = Color.Green Then
                autoplaybtn.ForeColor = Color.Black
            Else
                autoplaybtn.ForeColor = Color.Green
            End If
        End If
        If autoplayoff.Checked = True Then
            autoplaybtn.ForeColor = Color.Black
        End If

        ' count down percent flash
        Dim currentperc As Double
        Dim flashperc As Double

        'Player 1
        If deck1.URL <> "" Then

            ' Val reads the leading number of the setting, so a value such as "80" gives 80 and
            ' text with no leading digits gives 0, which makes the flash start at any position.
            flashperc = Val(My.Settings.flashperc)
            ' Percent played is rounded up, e.g. Value 150 of Maximum 200 gives 75; this is the
            ' same figure P1timer_Tick shows in p1perclabel.
            currentperc = Math.Ceiling(P1progress.Value / P1progress.Maximum * 100)
            If currentperc >= flashperc And currentperc < 100 Then
                If P1CdownLabel.ForeColor = Color.Black Then
                    P1CdownLabel.ForeColor = Color.SlateBlue
                Else
                    P1CdownLabel.ForeColor = Color.Black
                End If

            End If

            ' Forces the label back to black outside the flash window and when the deck is
            ' stopped, so it never stays stuck on the flash colour.
            If currentperc < flashperc Or currentperc = 100 Or deck1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                P1CdownLabel.ForeColor = Color.Black
            End If

        End If

        'Player 2
        If deck2.URL <> "" Then

            ' Same rules as deck 1, using P2Progress, which P2timer_Tick keeps in step with deck2.
            flashperc = Val(My.Settings.flashperc)
            currentperc = Math.Ceiling(P2Progress.Value / P2Progress.Maximum * 100)
            If currentperc >= flashperc And currentperc < 100 Then
                If P2CdownLabel.ForeColor = Color.Black Then
                    P2CdownLabel.ForeColor = Color.SlateBlue
                Else
                    P2CdownLabel.ForeColor = Color.Black
                End If

            End If

            If currentperc < flashperc Or currentperc = 100 Or deck2.playState = WMPLib.WMPPlayState.wmppsStopped Then
                P2CdownLabel.ForeColor = Color.Black
            End If
        End If


    End Sub

#End Region

#Region "Public Subs"

    Private Sub AddNoteToTrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNoteToTrackToolStripMenuItem.Click
        If Playlist.SelectedItems.Count > 0 Then
            Dim note As String
            ' InputBox returns an empty string on Cancel, which the check below treats as no
            ' change; the note is stored in upper case.
            note = InputBox("Enter Note For Track", , , -1, -1).ToUpper
            If Not note = "" Then
                ' A blue row marks a track that has a note; the note text goes into column 1, the
                ' column left blank when rows are added.
                Playlist.SelectedItems(0).ForeColor = Color.Blue
                Playlist.SelectedItems(0).SubItems(1).Text = note
            End If
        End If

    End Sub

    Private Sub ClearPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearPlaylistToolStripMenuItem.Click
        ' The list is cleared only after a Yes.
        If MsgBox("Clear Playlist", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Playlist.Items.Clear()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If Playlist.SelectedItems.Count = 0 Then Exit Sub
        ' Column 3 holds the full file path set when rows are added, so its directory is the
        ' track's folder, which Process.Start opens in the shell.
        Dim file As String = Playlist.SelectedItems.Item(0).SubItems(3).Text
        Dim folder As String = Path.GetDirectoryName(file)
        Process.Start(folder)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Dim itm As ListViewItem
        ' Selects every row of the search list, not the playlist.
        For Each itm In Searchlist.Items
            itm.Selected = True
        Next
    End Sub

#End Region

#Region "Mainform"

    Private Sub Mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled only when No is chosen. The playlist's paths are kept in the
        ' settings, which are saved when the program ends.
        If MsgBox("Are you Sure You Want To Exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
            e.Cancel = True
        End If
        ' The stored list is rebuilt from column 3 on every close request, including one cancelled
        ' above.
        My.Settings.playlist = New Specialized.StringCollection
        For Each itm As ListViewItem In Playlist.Items
            My.Settings.playlist.Add(itm.SubItems(3).Text)
        Next
    End Sub

    ' adds a message to the log
    Public Sub logmessage(ByVal message As String)
        ' A newline goes before each entry, so the log text begins with an empty line and the
        ' newest message is always last.
        Logtextbox.Text = Logtextbox.Text & vbNewLine & Now.ToString & " - " & message
    End Sub

    'displays messages stored in the queue
    Private Sub MessagesTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessagesTimer.Tick
        ' Shows a placeholder when nothing new has arrived since the last tick.
        If queue.Count <= 0 Then
            messagelabel.Text = "No Messages"
        ElseIf queue.Count > 0 Then
            ' Each message gets a timestamp and goes into queuehistory, but the label is
            ' overwritten in turn, so only the last one queued is left showing.
            For Each message As String In queue
                Dim newitem As String
                newitem = "(" & Now.ToString("hh:mm:ss") & ") " & message
                messagelabel.Text = newitem
                queuehistory.Add(newitem)

            Next
            ' Emptied after the loop, so each message is shown and stored once.
            queue.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only queues the text; MessagesTimer_Tick displays it on its next tick.
    ''' </summary>
    Public Sub addmessage(ByVal message As String)
        queue.Add(message)
    End Sub

    ''' <summary>
    ''' Sums the duration column of every row into PlaylistTimertotal.
    ''' </summary>
    Public Sub calctotals()

        Dim totalTime As New TimeSpan

        For Each lvi As ListViewItem In Playlist.Items
            ' Column 2 text must parse as a TimeSpan or Parse throws, e.g. "00:03:20" plus
            ' "00:02:50" gives "00:06:10".
            totalTime += TimeSpan.Parse(lvi.SubItems(2).Text)
        Next

        PlaylistTimertotal.Text = totalTime.ToString

    End Sub

    'load track in to play from selected searchlist item into player1 and starts play process
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        loadplayer1()
    End Sub

    Private Sub addtoplaybtn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles addtoplaybtn.MouseHover
        ' Shows the hint on hover.
        ToolTip.Show("Add selected files in searchlist to playlist", addtoplaybtn)
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        Setupform.ShowDialog()
    End Sub

#End Region

#Region "Playlist"

    ' Adds manual track to playlist with playlist details
    Private Sub AddManualTrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddManualTrackToolStripMenuItem.Click
        ' Several files can be picked at once; the filter offers mp3, wma and wav.
        Dim dialog As OpenFileDialog = New OpenFileDialog
        dialog.Multiselect = True
        dialog.Filter = "Mp3 Files|*.mp3|Wma Files|*.Wma|Wav Files|*.wav"
        If (dialog.ShowDialog() = DialogResult.OK) Then
            ' One tag reader is reused for every chosen file, so each Read replaces what the
            ' previous file filled in.
            Dim trackinfo As New UltraID3
            Dim singletrack As String
            For Each singletrack In dialog.FileNames
                ' The row is added before the tags are read so a failed read can remove it; only
                ' ".MP3" is stripped, so other names keep their extension, e.g. "song.wav" shows
                ' as "SONG.WAV".
                Dim item As ListViewItem = Playlist.Items.Add(Path.GetFileName(singletrack).ToUpper.Replace(".MP3", ""))
                ' A file whose tags can't be read is taken out again and logged.
                Try
                    trackinfo.Read(singletrack)
                Catch ex As Exception
                    item.Remove()
                    logmessage("Can't Add File " & ex.Message)
                    Continue For
                End Try
                ' Columns after the name: an empty note, the duration and the full path, the order
                ' calctotals, saveplaylist and FormClosing read back.
                item.SubItems.Add("")
                item.SubItems.Add(trackinfo.Duration.ToString)
                item.SubItems.Add(singletrack)
            Next
        End If
    End Sub

#End Region

#Region "Controls"

#Region "Deckone"

    'Plays track in player 1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Starts deck 1.
        playdeck1()
    End Sub

    'Stops track in player1
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Stops deck 1.
        stopdeck1()
    End Sub

    'Timer used to update track play information for player 1
    Private Sub P1timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P1timer.Tick
        ' Any error, e.g. no media loaded so currentMedia is Nothing, is swallowed and the
        ' displays keep their last values.
        Try
            ' Maximum is set from the duration on every tick, even when the deck is not playing,
            ' so the bar range follows whatever media is loaded.
            P1progress.Maximum = deck1.currentMedia.duration
            P1progress.Style = ProgressBarStyle.Continuous
            If deck1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                ' The seek slider uses seconds as units, matching TrackBar2_Scroll, which turns
                ' its position back into a fraction of the duration.
                trackbar2.Maximum = deck1.currentMedia.duration
                trackbar2.Value = deck1.Ctlcontrols.currentPosition
                ' The percentage is worked out from the bar's value before the line below updates
                ' it, so it reflects the previous tick's position.
                p1perclabel.Text = Math.Ceiling(P1progress.Value / P1progress.Maximum * 100).ToString & "%"
                P1StatusLabel.Text = "Playing (" & p1perclabel.Text & ")"
                P1progress.Value = deck1.Ctlcontrols.currentPosition
            End If

            If deck1.playState = WMPLib.WMPPlayState.wmppsPlaying Then

                Dim remaining As Double = deck1.currentMedia.duration - deck1.Ctlcontrols.currentPosition
                ' Splitting on "." drops the fractional digits from the time text.
                P1CdownLabel.Text = TimeSpan.FromMinutes(remaining).ToString().Split("."c)(0)

                P1PosLabel.Text = TimeSpan.FromMinutes(deck1.Ctlcontrols.currentPosition).ToString().Split("."c)(0)
            End If
        Catch ex As Exception
        End Try

    End Sub

    'Restarts track in player 1 from start
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        deck1.Ctlcontrols.currentPosition = 0
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

    ' Shows the about box
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.ShowDialog()

    End Sub

    'Changes volume level of deck 1
    Private Sub vol1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles vol1.Scroll
        ' The slider value goes straight to the player's 0 to 100 volume.
        deck1.settings.volume = vol1.Value
    End Sub

    ' Unloads player 1
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Unloads deck 1.
        unloaddeck1()
    End Sub

    'search for media
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Searches for media.
        searchformedia()
    End Sub

    Private Sub autoplaybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoplaybtn.Click
    End Sub

    Private Sub autoplayon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoplayon.Click
        ' The menu pair acts as a radio choice: checking one unchecks the other, and the choice is
        ' saved for AutoPlay_Tick and the flash timer to read.
        logmessage("Autoplay Started")
        autoplayon.Checked = True
        autoplayoff.Checked = False
        My.Settings.autoplay = True
    End Sub

    Private Sub autoplayoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoplayoff.Click
        logmessage("Autoplay Stopped")
        autoplayoff.Checked = True
        autoplayon.Checked = False
        My.Settings.autoplay = False
    End Sub

    Private Sub Button21_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Saves the log box contents as a file chosen by the user, starting in My Documents.
        Dim fd As New SaveFileDialog
        With fd
            .Filter = "txt files (*.txt)|*.txt"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End With
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Logtextbox.SaveFile(fd.FileName)

        End If
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Empties the log box.
        Logtextbox.Clear()
    End Sub

    ' Playlist functions
    Public Sub saveplaylist()
        ' Writes the playlist as one full path per line.
        Dim sfd As New SaveFileDialog
        With sfd
            .Filter = "M3U File|*.M3U"
        End With

        ' An empty playlist shows a notice instead of the dialog.
        If Playlist.Items.Count > 0 Then
            If (sfd.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim sb As StringBuilder = New StringBuilder
                For Each itm As ListViewItem In Playlist.Items
                    sb.Append(itm.SubItems(3).Text)
                    sb.Append(Environment.NewLine)
                Next
                Dim sw As TextWriter = New StreamWriter(sfd.FileName)
                ' WriteLine after the final newline leaves an empty line at the end, which
                ' loadplaylist skips.
                sw.WriteLine(sb.ToString)
                sw.Close()
            End If
        Else
            MessageBox.Show("No Items In Playlist", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Reads one path per line and adds a row per readable file, optionally clearing the list
    ''' first.
    ''' </summary>
    Public Sub loadplaylist()

        Dim ofd As New OpenFileDialog
        With ofd
            .Filter = "M3U File|*.M3U"
        End With

        If (ofd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            If Playlist.Items.Count > 0 Then
                If MessageBox.Show("Clear Playlist before load?", "Clear List", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Playlist.Items.Clear()
                End If
            End If
            ' The wait cursor stays on until the end of the sub, which resets it even when the
            ' dialog was cancelled.
            Me.Cursor = Cursors.WaitCursor
            Dim media As New UltraID3
            Dim sr As StreamReader = New StreamReader(ofd.FileName)
            Dim line As String = ""
            Do
                ' ReadLine gives Nothing at end of file; VB treats Nothing as equal to "", so that
                ' line is skipped as well and the loop then ends.
                line = sr.ReadLine()
                If line <> "" Then
                    ' A file whose tags can't be read is logged and left out.
                    Try
                        media.Read(line)
                    Catch ex As Exception
                        logmessage("Can't Add File " & ex.Message)
                        ' In a Do...Loop Until, Continue Do jumps to the Until test, so reading
                        ' goes on with the next line.
                        Continue Do
                    End Try
                    ' Rows from a playlist file keep the name's case and drop any extension,
                    ' unlike rows added by AddManualTrackToolStripMenuItem_Click.
                    Dim item As ListViewItem = Playlist.Items.Add(Path.GetFileNameWithoutExtension(line))
                    item.SubItems.Add("")
                    item.SubItems.Add(media.Duration.ToString)
                    item.SubItems.Add(line)
                End If
            Loop Until line Is Nothing
            sr.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        saveplaylist()
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadplaylist()
    End Sub

    ' Global Talkover
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' The button's colour is the toggle state: SkyBlue means talkover is on.
        If Button32.BackColor = Color.SkyBlue Then
            Button32.BackColor = Color.White
            ' Turning talkover off sets both decks to 100, not back to their own slider values.
            deck1.settings.volume = 100
            deck2.settings.volume = 100
        Else
            Button32.BackColor = Color.SkyBlue
            ' The setting is a percentage, e.g. "30%" becomes volume 30; text that is not a number
            ' after removing "%" makes Convert throw.
            deck1.settings.volume = Convert.ToInt32(My.Settings.talkover.Replace("%", ""))
            deck2.settings.volume = Convert.ToInt32(My.Settings.talkover.Replace("%", ""))
        End If
    End Sub

    ' Jump to start time for deck1
    Private Sub Button22_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Tag holds the cue point in seconds as text, set by ToolStripMenuItem2_Click or reset to
        ' 0 by ToolStripMenuItem3_Click.
        deck1.Ctlcontrols.currentPosition = Val(Button22.Tag)
        P1progress.Value = deck1.Ctlcontrols.currentPosition
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' Moves deck 1 back to the start, and the bar with it.
        deck1.Ctlcontrols.currentPosition = 0
        P1progress.Value = 0
    End Sub

    ' Pause deck1
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        If deck1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            ' While paused, play, stop, unload and load are disabled, so the deck can only be
            ' resumed from here.
            Button36.ForeColor = Color.Red
            deck1.Ctlcontrols.pause()
            P1StatusLabel.Text = "Paused"
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
        ElseIf P1StatusLabel.Text = "Paused" Then
            P1StatusLabel.Text = "Playing"
            Button36.ForeColor = Color.Black
            deck1.Ctlcontrols.play()
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
        End If
    End Sub

    ' Menu item to reset start time of the player whose cue button was right clicked
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' One context menu serves both cue buttons; SourceControl tells whether it was opened on
        ' deck 2's button, otherwise deck 1's is used.
        Dim cue As Control = Button22
        If setcuemenu_p1.SourceControl Is Button23 Then cue = Button23
        If cue.Text <> "00:00:00" Then
            cue.Text = "00:00:00"
            ' Tag is reset as well so the jump buttons go back to position 0.
            cue.Tag = 0
        End If


    End Sub

    'Menu item to set current play position as start position of the player whose cue button was right clicked
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Deck 1's cue button and player are used unless the menu was opened on Button23.
        Dim cue As Control = Button22
        Dim deck As AxWMPLib.AxWindowsMediaPlayer = deck1
        If setcuemenu_p1.SourceControl Is Button23 Then
            cue = Button23
            deck = deck2
        End If
        ' The text uses FromSeconds, so 83.5 seconds shows "00:01:23.5000000". Tag keeps the raw
        ' seconds, which Button22_Click_1 and Button23_Click read back with Val.
        cue.Text = TimeSpan.FromSeconds(deck.Ctlcontrols.currentPosition).ToString
        cue.Tag = deck.Ctlcontrols.currentPosition.ToString

    End Sub

    'Trackbar for global volume change
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ' Sets both decks to one volume; vol1 and vol2 are not moved to match.
        deck1.settings.volume = TrackBar3.Value
        deck2.settings.volume = TrackBar3.Value

    End Sub

#End Region

#Region "DeckTwo"

    ' Deck 2
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        ' Starts deck 2.
        playdeck2()
    End Sub

    ' Stop deck 2
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' Stops deck 2.
        stopdeck2()
    End Sub

    ' Jump to start time for deck2
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Reads the seconds stored in Tag by the cue menu, the same scheme as Button22_Click_1.
        deck2.Ctlcontrols.currentPosition = Val(Button23.Tag)
        P2Progress.Value = deck2.Ctlcontrols.currentPosition
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Moves deck 2 back to the start.
        deck2.Ctlcontrols.currentPosition = 0
        P2Progress.Value = 0
    End Sub

    ' Pause deck2
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' While paused, play, stop, unload and load are disabled, as on deck 1.
        If deck2.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Button14.ForeColor = Color.Red
            deck2.Ctlcontrols.pause()
            P2StatusLabel.Text = "Paused"
            Button37.Enabled = False
            Button27.Enabled = False
            Button26.Enabled = False
            Button25.Enabled = False
        ElseIf P2StatusLabel.Text = "Paused" Then
            P2StatusLabel.Text = "Playing"
            Button14.ForeColor = Color.Black
            deck2.Ctlcontrols.play()
            Button37.Enabled = True
            Button27.Enabled = True
            Button26.Enabled = True
            Button25.Enabled = True
        End If
    End Sub

    'Changes volume level of deck 2
    Private Sub vol2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol2.Scroll
        ' The slider value goes straight to deck 2's volume.
        deck2.settings.volume = vol2.Value
    End Sub

    ' Load player 2
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Loads the next track into deck 2.
        loadplayer2()
    End Sub

    ' Timer for deck 2
    Private Sub P2timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2timer.Tick
        ' Unlike P1timer_Tick, the bar's range is set only while playing, so a stopped deck 2
        ' keeps its last Maximum.
        Try
            If deck2.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                P2Progress.Maximum = deck2.currentMedia.duration
                P2Progress.Style = ProgressBarStyle.Continuous
                If deck2.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                    ' The slider Maximum is the duration in seconds, so trackbar5_Scroll can use
                    ' its value directly as a position.
                    trackbar5.Maximum = deck2.currentMedia.duration
                    trackbar5.Value = deck2.Ctlcontrols.currentPosition
                    ' Rounded up as for deck 1, e.g. 45 of 180 gives 25%.
                    p2perclabel.Text = Math.Ceiling(P2Progress.Value / P2Progress.Maximum * 100).ToString & "%"
                    P2StatusLabel.Text = "Playing (" & p2perclabel.Text & ")"
                    P2Progress.Value = deck2.Ctlcontrols.currentPosition
                End If
                If deck2.playState = WMPLib.WMPPlayState.wmppsPlaying Then

                    Dim remaining2 As Double = deck2.currentMedia.duration - deck2.Ctlcontrols.currentPosition
                    ' The fractional digits are cut off by the split on ".".
                    P2CdownLabel.Text = TimeSpan.FromMinutes(remaining2).ToString().Split("."c)(0)

                    P2PosLabel.Text = TimeSpan.FromMinutes(deck2.Ctlcontrols.currentPosition).ToString().Split("."c)(0)

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Manual switch from one player to the other
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Stops the playing deck and starts the other by clicking their buttons, so the same
        ' handlers run as for a manual press; with neither deck playing nothing happens.
        If deck1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Button2.PerformClick()
            Button37.PerformClick()
        ElseIf deck2.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Button27.PerformClick()
            Button1.PerformClick()
        End If
    End Sub

    'Starts the fade
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' Disabled so a second fade can't be started; fadeplayer_Tick enables it again when the
        ' fade ends.
        Button30.Enabled = False
        fadeplayer.Enabled = True

    End Sub

    'Gets the file info from deck one
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        ' Shows tag details for deck 1's current file.
        TrackInfo.getfileinfo(deck1.URL)
    End Sub

    'Gets the file info from deck two
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ' Shows tag details for deck 2's current file.
        TrackInfo.getfileinfo(deck2.URL)
    End Sub

    Private Sub AutoPlay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay.Tick
        Dim perctorun As Integer
        ' The fade point is a percentage setting, e.g. "90%" gives 90; Val gives 0 for text with
        ' no leading number.
        perctorun = CInt(Val(My.Settings.fadeperc.Replace("%", "")))

        If autoplayon.Checked = True Then
            ' Only the deck named in ToolStripLabel1 is checked; fadeplayer_Tick switches that
            ' label when a fade finishes.
            If ToolStripLabel1.Text = "Deck1" Then
                ' Autoplay does nothing while the playlist is empty or the deck has no media.
                If Playlist.Items.Count <= 0 Or deck1.currentMedia Is Nothing Then
                    ' Leaving here also skips the deck 2 block, which would not match anyway since
                    ' the label names deck 1.
                    Exit Sub
                End If
                Dim currentperc As Double
                ' E.g. position 171 s of 180 s gives 95, so with a 95% setting the fade starts on
                ' this tick.
                currentperc = Math.Ceiling((deck1.Ctlcontrols.currentPosition / deck1.currentMedia.duration) * 100)
                If currentperc >= perctorun Then
                    ' Setting Enabled again on an already running timer changes nothing, so
                    ' repeated ticks past the point don't restart the fade.
                    fadeplayer.Enabled = True
                End If
            End If
        End If

        If autoplayon.Checked = True Then
            If ToolStripLabel1.Text = "Deck2" Then
                If Playlist.Items.Count <= 0 Or deck2.currentMedia Is Nothing Then
                    Exit Sub
                End If
                Dim currentperc2 As Double
                ' Same test for deck 2 when it is on air.
                currentperc2 = Math.Ceiling((deck2.Ctlcontrols.currentPosition / deck2.currentMedia.duration) * 100)
                If currentperc2 >= perctorun Then
                    fadeplayer.Enabled = True
                End If
            End If
        End If
    End Sub
#End Region

#Region "Menu Items"

    Private Sub LoadPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadPlaylistToolStripMenuItem.Click
        ' Loads a playlist file.
        loadplaylist()
    End Sub

    Private Sub SavePlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePlaylistToolStripMenuItem.Click
        ' Saves the playlist to a file.
        saveplaylist()
    End Sub

#End Region

#Region "Other"

    Private Sub Searchlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Searchlist.DoubleClick
        ' Double-clicking a search result adds it the same way as the add button.
        addmedia()
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbar2.Scroll
        Try
            If deck1.currentMedia.duration <> 0 Then
                ' The slider position becomes a fraction of its range, e.g. 60 of 240 gives 0.25,
                ' and a 240 s track seeks to 60 s.
                Dim progress As Double = trackbar2.Value / trackbar2.Maximum
                deck1.Ctlcontrols.currentPosition = deck1.currentMedia.duration * progress
            Else
                ' Media with zero duration can't be seeked, so the slider is snapped back to 0.
                trackbar2.Value = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub trackbar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbar5.Scroll
        ' Uses the slider value directly as seconds, which holds because P2timer_Tick sets its
        ' Maximum to the track duration.
        deck2.Ctlcontrols.currentPosition = trackbar5.Value
    End Sub

    Private Sub fadeplayer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fadeplayer.Tick
        Dim current As String
        ' The deck is read once, so after the label flips to "Deck2" below, the deck 2 branch does
        ' not also run in the same tick.
        current = ToolStripLabel1.Text
        If current = "Deck1" Then
            ' Each tick lowers the slider by 5 down to 0, e.g. from 100 it reaches 25 after 15
            ' ticks and 0 after 20.
            vol1.Value = Math.Max(vol1.Value - 5, 0)
            ' The player volume drops by the same step, separately from the slider.
            deck1.settings.volume = deck1.settings.volume - 5

            ' nextdeckstarted makes the incoming deck load and start only once per fade. It is
            ' cleared when the fade ends so the next fade can start it again.
            If nextdeckstarted = False Then
                ' When the outgoing slider falls to 25 or below, the other deck is loaded and
                ' started so the two overlap for the rest of the fade.
                If vol1.Value <= 25 Then
                    loadplayer2()
                    playdeck2()
                    nextdeckstarted = True
                End If
            End If

            ' The fade also ends early if deck 1 stops on its own, e.g. at the end of the track.
            If vol1.Value = 0 Or deck1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                ' Volume is restored to 100 before unloading so the deck is at full level when it
                ' is next loaded.
                vol1.Value = 100
                deck1.settings.volume = 100
                fadeplayer.Enabled = False
                Button30.Enabled = True
                stopdeck1()
                unloaddeck1()
                ' Deck 2 is now on air, which AutoPlay_Tick and the next fade read.
                ToolStripLabel1.Text = "Deck2"
                nextdeckstarted = False
            End If

        End If

        ' fade from deck 2
        If current = "Deck2" Then
            ' Mirror of the deck 1 fade: 5 per tick, next deck started at 25 or below, finished at
            ' 0 or when deck 2 stops.
            vol2.Value = Math.Max(vol2.Value - 5, 0)
            deck2.settings.volume = deck2.settings.volume - 5

            If nextdeckstarted = False Then
                If vol2.Value <= 25 Then
                    ' Deck 1 is loaded and started while deck 2 is still audible.
                    loadplayer1()
                    playdeck1()

                    nextdeckstarted = True
                End If
            End If

            If vol2.Value = 0 Or deck2.playState = WMPLib.WMPPlayState.wmppsStopped Then
                vol2.Value = 100
                deck2.settings.volume = 100
                fadeplayer.Enabled = False
                Button30.Enabled = True
                stopdeck2()
                unloaddeck2()
                ' Deck 1 is back on air.
                ToolStripLabel1.Text = "Deck1"
                nextdeckstarted = False
            End If

        End If

    End Sub

    Private Sub messagelabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles messagelabel.Click
        ' Clicking the label toggles the history list; it is refilled from queuehistory each time
        ' it opens, so it shows every message timestamped so far.
        If ListBox1.Visible = False Then
            ListBox1.Visible = True
            ListBox1.Items.Clear()

            For Each line As String In queuehistory
                ListBox1.Items.Add(line)
            Next

        Else
            ListBox1.Visible = False
        End If

    End Sub

    Private Sub ListBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.MouseLeave
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        ' A right-click on the list hides it again, as a second click on the label does.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ListBox1.Visible = False
        End If
    End Sub

    ' Button unload player 2
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Unloads deck 2.
        unloaddeck2()
    End Sub

    Private Sub AddRandomTracksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRandomTracksToolStripMenuItem.Click
        ' Adds random tracks.
        addrandomsongs()
    End Sub

#End Region

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        Process.Start("iexplore.exe", "http://www.djvendor.example")

    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
        MessageBox.Show("Feature Currently disabled" & vbNewLine & "in Beta Version", "Feature Disabled", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

End Class
