''' <summary>
''' Checks deck handover by loading two playlist rows and clicking the mix buttons, then polling
''' deck play state, volume sliders and the deck label with WaitFor until the timers on the form
''' finish. The crossfade test runs both directions in one window, so the second fade starts from
''' the deck state that the first fade left. The autoplay test sets fadeperc before the tracks load
''' and moves the position slider with Slide, so that the Scroll handler runs as it does for a drag.
''' </summary>
Public Class MixTests
    <Fact>
    Public Sub CrossfadeStartsTheNextRowOnTheOtherDeckAndUnloadsTheOldOne()
        Ui.Run(Sub()
                   ShowMain()
                   Dim paths As String() = AddTracks(30, "first", "second")
                   Main.Button4.PerformClick()
                   Main.Button1.PerformClick()
                   Main.Button30.PerformClick()
                   ' Button30 is disabled for the whole crossfade and, as the later assertion
                   ' shows, enabled again once the old deck has been unloaded.
                   Assert.False(Main.Button30.Enabled)
                   WaitFor(Function() Main.deck2.playState = WMPLib.WMPPlayState.wmppsPlaying)
                   ' At the moment deck2 reports playing, vol1 is still at 25. So the new deck
                   ' starts while the old one is partway through its fade down.
                   Assert.Equal(25, Main.vol1.Value)
                   Assert.Equal(paths(1), Main.deck2.URL)
                   ' The label still names Deck1 until the fade finishes. The waits that follow
                   ' then see the old deck stopped and its slider returned to 100.
                   Assert.Equal("Deck1", Main.ToolStripLabel1.Text)
                   WaitFor(Function() Main.ToolStripLabel1.Text = "Deck2")
                   Assert.Equal("No Track Loaded", Main.P1StatusLabel.Text)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Main.deck1.playState)
                   Assert.Equal(100, Main.vol1.Value)
                   Assert.True(Main.Button30.Enabled)

                   ' A fade back from a volume that is no multiple of 5 ends at 0.
                   Slide(Main.vol2, 52)
                   Main.Button30.PerformClick()
                   WaitFor(Function() Main.ToolStripLabel1.Text = "Deck1")
                   Assert.Equal("No Track Loaded", Main.P2StatusLabel.Text)
                   Assert.Equal(100, Main.vol2.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub InstantSwitchStopsThePlayingDeckAndPlaysTheOther()
        Ui.Run(Sub()
                   ShowMain()
                   AddTracks(30, "first", "second")
                   Main.Button4.PerformClick()
                   Main.Button1.PerformClick()
                   Main.Button25.PerformClick()
                   Main.Button31.PerformClick()
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Main.deck1.playState)
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Main.deck2.playState)
                   Assert.Equal("Deck2", Main.ToolStripLabel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoplayFadesOnlyOnceTheLiveDeckPassesTheFadePercentage()
        Ui.Run(Sub()
                   ShowMain()
                   Settings.fadeperc = "50%"
                   AddTracks(20, "first", "second")
                   Main.autoplayon.PerformClick()
                   Assert.True(Settings.autoplay)
                   Main.Button4.PerformClick()
                   Main.Button1.PerformClick()
                   Dim clock = Diagnostics.Stopwatch.StartNew()
                   ' For 2.5 seconds WaitFor pumps messages, so a fade timer that started too
                   ' early would show as enabled in the next assertion.
                   WaitFor(Function() clock.ElapsedMilliseconds > 2500)
                   Assert.False(Main.fadeplayer.Enabled)
                   ' Integer division gives 60% of Maximum, for example 120 when Maximum is 200,
                   ' which is past the 50% set above.
                   Slide(Main.trackbar2, Main.trackbar2.Maximum * 6 \ 10)
                   WaitFor(Function() Main.fadeplayer.Enabled)
                   WaitFor(Function() Main.ToolStripLabel1.Text = "Deck2")
                   Main.autoplayoff.PerformClick()
                   Assert.False(Settings.autoplay)
               End Sub)
    End Sub
End Class
