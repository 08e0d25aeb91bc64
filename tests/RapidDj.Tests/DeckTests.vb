''' <summary>
''' Drives the main form's two decks through their buttons, menus and sliders, then checks the
''' player state, labels and colours that follow. Each test shows the main form, adds tracks tagged
''' with artist "Artist" and the given title, and loads the top playlist row into a deck. Checks
''' that depend on timing use WaitFor or allow half a second of slack, because a deck's position
''' advances with the clock while it plays.
''' </summary>
Public Class DeckTests
    <Fact>
    Public Sub DeckOneLoadsPlaysSeeksCuesShowsInfoStopsAndUnloads()
        Ui.Run(Sub()
                   ShowMain()
                   Dim path As String = AddTracks(20, "first")(0)
                   Main.Button4.PerformClick()
                   ' Loading into deck 1 takes the top row off the playlist, so the single added
                   ' track leaves it empty.
                   Assert.Equal(0, Main.Playlist.Items.Count)
                   Assert.StartsWith("Artist - first", Main.P1Tracklabel.Text)
                   Assert.Equal("00:00:20", Main.P1trackduration.Text)
                   Assert.Equal("Track Loaded", Main.P1StatusLabel.Text)
                   WaitFor(Function() Main.Button1.BackColor = Color.SkyBlue)

                   Main.Button1.PerformClick()
                   ' The position must pass one second, so the half-way seek below starts from a
                   ' known playing state.
                   WaitFor(Function() Main.P1StatusLabel.Text.StartsWith("Playing (") AndAlso Main.deck1.Ctlcontrols.currentPosition > 1)
                   Assert.Equal(Color.White, Main.Button1.BackColor)
                   Assert.Matches("^00:0[0-9]:[0-9][0-9]$", Main.P1PosLabel.Text)
                   ' The seek bar maps linearly onto the track length: half of a 20-second track
                   ' is 10 seconds, and the slack covers clock drift.
                   Slide(Main.trackbar2, Main.trackbar2.Maximum \ 2)
                   Assert.InRange(Main.deck1.Ctlcontrols.currentPosition, 10, 10.5)
                   Slide(Main.vol1, 30)
                   Assert.Equal(30, Main.deck1.settings.volume)

                   RightClick(Main.Button22)
                   Main.ToolStripMenuItem2.PerformClick()
                   ' Menu item 2 stores the current position in the cue button's Tag as seconds,
                   ' which Val reads back.
                   Dim cue As Double = Val(Main.Button22.Tag)
                   ' Button35 jumps back to the start, and Button22 then jumps to the stored cue.
                   Main.Button35.PerformClick()
                   Assert.True(Main.deck1.Ctlcontrols.currentPosition < 0.5)
                   Main.Button22.PerformClick()
                   Assert.InRange(Main.deck1.Ctlcontrols.currentPosition, cue, cue + 0.5)
                   RightClick(Main.Button22)
                   ' Menu item 3 clears the cue, and the button text goes back to zero.
                   Main.ToolStripMenuItem3.PerformClick()
                   Assert.Equal("00:00:00", Main.Button22.Text)

                   Main.Button38.PerformClick()
                   Dim info As RapidDj.TrackInfo = Global.RapidDj.My.MyProject.Forms.TrackInfo
                   Assert.True(info.Visible)
                   Assert.Equal({path, "Artist", "first", "00:00:20"}, {info.pathlabel.Text, info.artistlabel.Text, info.titlelabel.Text, info.durationlabel.Text})
                   info.Close()

                   Main.Button2.PerformClick()
                   Assert.Equal("Stopped", Main.P1StatusLabel.Text)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Main.deck1.playState)
                   Main.Button3.PerformClick()
                   Assert.Equal("No Track Loaded", Main.P1StatusLabel.Text)
                   Assert.Equal("[No Track]", Main.P1Tracklabel.Text)
                   Assert.False(Main.Button1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub APlayingDeckRefusesToLoadOrUnload()
        Ui.Run(Sub()
                   ShowMain()
                   Dim paths As String() = AddTracks(20, "first", "second")
                   Main.Button4.PerformClick()
                   Main.Button1.PerformClick()
                   ' While the deck plays, both the second load and the unload are refused. The
                   ' first track stays loaded and playing, and the second track stays in the
                   ' playlist.
                   Main.Button4.PerformClick()
                   Main.Button3.PerformClick()
                   Assert.Equal(paths(0), Main.deck1.URL)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Main.deck1.playState)
                   Assert.Equal(1, Main.Playlist.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CountdownFlashesOnlyPastTheFlashPercentage()
        Ui.Run(Sub()
                   ShowMain()
                   Settings.flashperc = "50%"
                   AddTracks(60, "first")
                   Main.Button4.PerformClick()
                   Main.Button1.PerformClick()
                   Dim clock = Diagnostics.Stopwatch.StartNew()
                   WaitFor(Function() clock.ElapsedMilliseconds > 1500)
                   ' After about 1.5 seconds of a 60-second track, the deck is well below the 50%
                   ' flash point, so the countdown stays black.
                   Assert.Equal(Color.Black, Main.P1CdownLabel.ForeColor)
                   ' 6/10 of the bar is 36 seconds of 60, past the 50% flash point, so the
                   ' countdown must switch to SlateBlue and back to black.
                   Slide(Main.trackbar2, Main.trackbar2.Maximum * 6 \ 10)
                   WaitFor(Function() Main.P1CdownLabel.ForeColor = Color.SlateBlue, 3)
                   WaitFor(Function() Main.P1CdownLabel.ForeColor = Color.Black, 3)
               End Sub)
    End Sub

    <Fact>
    Public Sub MasterVolumeSetsBothDecksAndTalkoverLowersThenRestoresThem()
        Ui.Run(Sub()
                   ShowMain()
                   Slide(Main.TrackBar3, 30)
                   Assert.Equal({30, 30}, {Main.deck1.settings.volume, Main.deck2.settings.volume})
                   Main.Button32.PerformClick()
                   Assert.Equal(Color.SkyBlue, Main.Button32.BackColor)
                   ' Talkover sets both decks to 40, the talkover percentage's first-start
                   ' default. Turning it off sets both to 100, not to the 30 chosen before.
                   Assert.Equal({40, 40}, {Main.deck1.settings.volume, Main.deck2.settings.volume})
                   Main.Button32.PerformClick()
                   Assert.Equal({100, 100}, {Main.deck1.settings.volume, Main.deck2.settings.volume})
               End Sub)
    End Sub

    <Fact>
    Public Sub DeckTwoPausesGoesBackToStartCuesAndSetsItsVolume()
        Ui.Run(Sub()
                   ShowMain()
                   AddTracks(60, "Title")
                   Main.Button25.PerformClick()
                   Assert.StartsWith("Artist - Title", Main.P2TrackLabel.Text)
                   Main.Button37.PerformClick()
                   WaitFor(Function() Main.deck2.Ctlcontrols.currentPosition > 1)

                   Main.Button14.PerformClick()
                   Assert.Equal("Paused", Main.P2StatusLabel.Text)
                   Assert.False(Main.Button37.Enabled)
                   Dim paused As Double = Main.deck2.Ctlcontrols.currentPosition
                   Threading.Thread.Sleep(300)
                   ' While paused, the position stays fixed, and a second Button14 click resumes
                   ' play.
                   Assert.Equal(paused, Main.deck2.Ctlcontrols.currentPosition)
                   Main.Button14.PerformClick()
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Main.deck2.playState)
                   Assert.True(Main.Button37.Enabled)

                   RightClick(Main.Button23)
                   ' The deck-2 cue button shares the same menu item, but the cue is stored in
                   ' Button23's Tag, and deck 1's cue text is left at zero.
                   Main.ToolStripMenuItem2.PerformClick()
                   Main.setcuemenu_p1.Close()
                   Dim cue As Double = Val(Main.Button23.Tag)
                   Assert.True(cue > 1)
                   Assert.Equal("00:00:00", Main.Button22.Text)
                   Main.Button24.PerformClick()
                   Assert.True(Main.deck2.Ctlcontrols.currentPosition < 0.5)
                   Main.Button23.PerformClick()
                   Assert.InRange(Main.deck2.Ctlcontrols.currentPosition, cue, cue + 0.5)

                   Dim deck1volume As Integer = Main.deck1.settings.volume
                   ' Each deck's volume slider changes only its own deck.
                   Slide(Main.vol2, 40)
                   Assert.Equal(40, Main.deck2.settings.volume)
                   Assert.Equal(deck1volume, Main.deck1.settings.volume)
               End Sub)
    End Sub
End Class
