Public Class DeckTests
    <Fact>
    Public Sub DeckTwoPausesGoesBackToStartCuesAndSetsItsVolume()
        Ui.Run(Sub()
                   ShowMain()
                   AddTrack(Mp3("deck two.mp3", 60, "Title", "Artist"))
                   Main.Button25.PerformClick()
                   Assert.StartsWith("Artist - Title", Main.P2TrackLabel.Text)
                   Main.Button37.PerformClick()
                   WaitFor(Function() Main.deck2.Ctlcontrols.currentPosition > 1)

                   Main.Button14.PerformClick()
                   Assert.Equal("Paused", Main.P2StatusLabel.Text)
                   Assert.False(Main.Button37.Enabled)
                   Dim paused As Double = Main.deck2.Ctlcontrols.currentPosition
                   Threading.Thread.Sleep(300)
                   Assert.Equal(paused, Main.deck2.Ctlcontrols.currentPosition)
                   Main.Button14.PerformClick()
                   Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Main.deck2.playState)
                   Assert.True(Main.Button37.Enabled)

                   RightClick(Main.Button23)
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
                   Slide(Main.vol2, 40)
                   Assert.Equal(40, Main.deck2.settings.volume)
                   Assert.Equal(deck1volume, Main.deck1.settings.volume)
               End Sub)
    End Sub
End Class
