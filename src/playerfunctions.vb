' Runs a two-deck player in which deck1 and deck2 are Windows Media Player controls on Mainform,
' each with its own labels, progress bar, trackbar and group of controls. A load call takes the
' first playlist row as a file path, removes the row, cues the file without starting it, and fills
' the track labels from the file's ID3 tags. A play call then starts the cued deck. Stop and
' unload reset that deck's displays. The status label text doubles as state, since stop checks it
' for "Paused".
Imports WMPLib
Imports HundredMilesSoftware.UltraID3Lib
Module playerfunctions

    ''' <summary>
    ''' Sets the status to "Playing" before calling play, whether or not a track was loaded, and
    ''' turns Button1 back to white if it was SkyBlue.
    ''' </summary>
    Public Sub playdeck1()
        Mainform.addmessage("You Pressed Play On Deck1")
        Mainform.P1StatusLabel.Text = "Playing"
        If Mainform.Button1.BackColor = Color.SkyBlue Then
            Mainform.Button1.BackColor = Color.White
        End If

        Mainform.deck1.Ctlcontrols.play()
        ' Deck 1 is named in ToolStripLabel1 only when deck 2 isn't already playing, so with both
        ' decks running the label keeps the deck that started first.
        If Not Mainform.deck2.playState = WMPPlayState.wmppsPlaying Then
            Mainform.ToolStripLabel1.Text = "Deck1"
        End If
    End Sub
    Public Sub loadplayer1()
        Dim track As String = ""
        Dim ultraid3v2 As UltraID3
        Dim t As Control
        ' Refuses to replace a playing track and does nothing on an empty playlist, so the inner
        ' Count check below always passes.
        If Mainform.deck1.playState = WMPPlayState.wmppsPlaying Or Mainform.Playlist.Items.Count = 0 Then
            Exit Sub
        Else
            If Mainform.Playlist.Items.Count > 0 Then

                ' The path comes from the fourth column (subitem index 3) of the first row, and
                ' removing that row makes the next load take the following track, for either deck.
                track = Mainform.Playlist.Items.Item(0).SubItems.Item(3).Text
                Mainform.Playlist.Items.Remove(Mainform.Playlist.Items.Item(0))

                Mainform.logmessage("Loaded " + track + " Track To Deck 1")
                Mainform.addmessage("Track " + System.IO.Path.GetFileNameWithoutExtension(track) + " Loaded To Deck 1")
            End If
            ' With autoStart off, assigning URL only cues the file and playback waits for
            ' playdeck1; the volume and vol1 are both set to 100 so slider and player agree.
            Mainform.deck1.settings.autoStart = False
            Mainform.deck1.settings.volume = 100
            Mainform.deck1.URL = track

            Mainform.vol1.Value = 100

            ' Re-enables every control in GroupBox1, undoing the disabling done by unloaddeck1.
            For Each t In Mainform.GroupBox1.Controls
                t.Enabled = True
            Next

            ultraid3v2 = New UltraID3

            ' A tag read failure only shows a message box, and loading still continues to the
            ' label code below with the same UltraID3 object.
            Try
                ultraid3v2.Read(track)

            Catch ex As Exception
                MessageBox.Show("There was an error reading Tag Information For Track", "Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' With an empty title the label shows the file name, for example "song.mp3 (No Tag
            ' Data) ", otherwise "Artist - Title...  ".
            If ultraid3v2.Title = "" Then
                Mainform.P1Tracklabel.Text = System.IO.Path.GetFileName(track) + " (No Tag Data) "
            Else
                Mainform.P1Tracklabel.Text = ultraid3v2.Artist + " - " + ultraid3v2.Title + "...  "

            End If


            Mainform.P1StatusLabel.Text = "Track Loaded"
            Mainform.P1trackduration.Text = ultraid3v2.Duration.ToString
        End If

    End Sub

    ''' <summary>
    ''' Acts only when deck 1 is playing or its status label reads "Paused", and any other state
    ''' leaves everything unchanged. Both branches stop the player and reset countdown, position,
    ''' progress, trackbar2 and percentage to their empty values.
    ''' </summary>
    Public Sub stopdeck1()
        If Mainform.deck1.playState = WMPPlayState.wmppsPlaying Then
            Mainform.deck1.Ctlcontrols.stop()
            Mainform.P1StatusLabel.Text = "Stopped"
            Mainform.P1CdownLabel.Text = "--:--.--"
            Mainform.P1PosLabel.Text = "--:--.--"
            Mainform.P1progress.Value = 0
            Mainform.trackbar2.Value = 0
            Mainform.p1perclabel.Text = "0%"
        ElseIf Mainform.P1StatusLabel.Text = "Paused" Then
            Mainform.deck1.Ctlcontrols.stop()
            Mainform.P1StatusLabel.Text = "Stopped"
            Mainform.P1CdownLabel.Text = "--:--.--"
            Mainform.P1PosLabel.Text = "--:--.--"
            Mainform.P1progress.Value = 0
            Mainform.trackbar2.Value = 0
            Mainform.p1perclabel.Text = "0%"

        End If
    End Sub

    ''' <summary>
    ''' Does nothing while deck 1 is playing. Otherwise it keeps labels and Button4 enabled,
    ''' disables every other control in GroupBox1, and resets the displays. deck1.URL is left as it
    ''' was, so only the interface shows the deck as empty.
    ''' </summary>
    Public Sub unloaddeck1()
        Dim t As Control
        If Mainform.deck1.playState = WMPPlayState.wmppsPlaying Then
            Exit Sub
        Else
            For Each t In Mainform.GroupBox1.Controls
                If TypeOf t Is Label Then
                    t.Enabled = True
                Else
                    If t.Name = "Button4" Then
                        t.Enabled = True
                    Else
                        t.Enabled = False

                    End If

                End If

            Next

            Mainform.P1StatusLabel.Text = "No Track Loaded"
            Mainform.P1trackduration.Text = "Empty"
            Mainform.P1CdownLabel.Text = "--:--.--"
            Mainform.P1PosLabel.Text = "--:--.--"
            Mainform.P1progress.Value = 0
            Mainform.trackbar2.Value = 0
            Mainform.p1perclabel.Text = "0%"
            Mainform.P1Tracklabel.Text = "[No Track]"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as playdeck1 for deck 2, using Button37, P2StatusLabel and the check on deck 1.
    ''' </summary>
    Public Sub playdeck2()
        Mainform.addmessage("You Pressed Play On Deck2")
        Mainform.P2StatusLabel.Text = "Playing"
        If Mainform.Button37.BackColor = Color.SkyBlue Then
            Mainform.Button37.BackColor = Color.White
        End If

        Mainform.deck2.Ctlcontrols.play()
        If Not Mainform.deck1.playState = WMPPlayState.wmppsPlaying Then
            Mainform.ToolStripLabel1.Text = "Deck2"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as loadplayer1 for deck 2, using GroupBox2, vol2 and the P2 labels, and taking
    ''' the next row from the same shared playlist.
    ''' </summary>
    Public Sub loadplayer2()
        Dim track As String = ""
        Dim ultraid3v2 As UltraID3
        Dim t As Control
        If Mainform.deck2.playState = WMPPlayState.wmppsPlaying Or Mainform.Playlist.Items.Count = 0 Then
            Exit Sub
        Else
            If Mainform.Playlist.Items.Count > 0 Then

                track = Mainform.Playlist.Items.Item(0).SubItems.Item(3).Text
                Mainform.Playlist.Items.Remove(Mainform.Playlist.Items.Item(0))

                Mainform.logmessage("Loaded " + track + " Track To Deck 2")
                Mainform.addmessage("Track " + System.IO.Path.GetFileNameWithoutExtension(track) + " Loaded To Deck 2")
            End If

            Mainform.deck2.settings.autoStart = False
            Mainform.deck2.settings.volume = 100
            Mainform.deck2.URL = track

            Mainform.vol2.Value = 100

            For Each t In Mainform.GroupBox2.Controls
                t.Enabled = True
            Next

            ultraid3v2 = New UltraID3
            Try
                ultraid3v2.Read(track)

            Catch ex As Exception
                MessageBox.Show("Error Reading Tag Information For Track", "Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            If ultraid3v2.Title = "" Then
                Mainform.P2TrackLabel.Text = System.IO.Path.GetFileName(track) + " (No Tag Data) "
            Else
                Mainform.P2TrackLabel.Text = ultraid3v2.Artist + " - " + ultraid3v2.Title + "...  "

            End If

            Mainform.P2StatusLabel.Text = "Track Loaded"
            Mainform.P2TrackDuration.Text = ultraid3v2.Duration.ToString
        End If

    End Sub

    ''' <summary>
    ''' Same rules as unloaddeck1 for GroupBox2, except that Button25 is the control kept enabled.
    ''' </summary>
    Public Sub unloaddeck2()
        Dim t As Control
        If Mainform.deck2.playState = WMPPlayState.wmppsPlaying Then
            Exit Sub
        Else
            For Each t In Mainform.GroupBox2.Controls
                If TypeOf t Is Label Then
                    t.Enabled = True
                Else
                    If t.Name = "Button25" Then
                        t.Enabled = True
                    Else
                        t.Enabled = False
                    End If
                End If

            Next

            Mainform.P2StatusLabel.Text = "No Track Loaded"
            Mainform.P2TrackDuration.Text = "Empty"
            Mainform.P2CdownLabel.Text = "--:--.--"
            Mainform.P2PosLabel.Text = "--:--.--"
            Mainform.P2Progress.Value = 0
            Mainform.trackbar5.Value = 0
            ' Unlike unloaddeck1, this also returns the deck's volume slider to 100.
            Mainform.vol2.Value = 100
            Mainform.p2perclabel.Text = "0%"
            Mainform.P2TrackLabel.Text = "[No Track]"
        End If
    End Sub
    ''' <summary>
    ''' Same conditions as stopdeck1: acts only when deck 2 is playing or its status reads "Paused",
    ''' and it resets the P2 displays and trackbar5.
    ''' </summary>
    Public Sub stopdeck2()
        If Mainform.deck2.playState = WMPPlayState.wmppsPlaying Then
            Mainform.deck2.Ctlcontrols.stop()
            Mainform.P2StatusLabel.Text = "Stopped"
            Mainform.P2CdownLabel.Text = "--:--.--"
            Mainform.P2PosLabel.Text = "--:--.--"
            Mainform.P2Progress.Value = 0
            Mainform.trackbar5.Value = 0
            Mainform.p2perclabel.Text = "0%"
        ElseIf Mainform.P2StatusLabel.Text = "Paused" Then
            Mainform.deck2.Ctlcontrols.stop()
            Mainform.P2StatusLabel.Text = "Stopped"
            Mainform.P2CdownLabel.Text = "--:--.--"
            Mainform.P2PosLabel.Text = "--:--.--"
            Mainform.P2Progress.Value = 0
            Mainform.trackbar5.Value = 0
            Mainform.p2perclabel.Text = "0%"
        End If
    End Sub
End Module
