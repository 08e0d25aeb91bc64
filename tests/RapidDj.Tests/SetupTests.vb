''' <summary>
''' Runs Setup from the menu and answers the Setup form directly through its controls. Inside the
''' form it adds, removes and loses media folders, changes the options, and creates the media file
''' twice. Each "File Created" message is queued before its create click. After OK, the database
''' file, the in-memory media list and the saved settings are compared against the choices made.
''' </summary>
Public Class SetupTests
    <Fact>
    Public Sub SetupKeepsFoldersAndOptionsAndCreatesTheDatabaseUsedAtOnce()
        Ui.Run(Sub()
                   ShowMain()
                   Dim track As String = Mp3("song.mp3", 5)
                   Dim other As String = IO.Directory.CreateDirectory(IO.Path.Combine(Media, "other")).FullName
                   Dim gone As String = IO.Directory.CreateDirectory(IO.Path.Combine(Media, "gone")).FullName
                   Answer(Sub(dialog)
                              Dim setup = CType(dialog, RapidDj.Setupform)
                              ' This answer is queued from inside the Setup answer. Ui records the
                              ' Setup form as being answered, so the timer waits for the message
                              ' box that createbtn opens on top of it.
                              Answer("File Created", "OK")
                              setup.locationtxtbox.Text = Media
                              setup.addbtn.PerformClick()
                              setup.locationtxtbox.Text = other
                              setup.addbtn.PerformClick()
                              ' A folder that is gone by the time the media file is made is passed over.
                              setup.locationtxtbox.Text = gone
                              setup.addbtn.PerformClick()
                              IO.Directory.Delete(gone)
                              ' Index 1 is the "other" folder, so Media and gone remain in the
                              ' list.
                              setup.mediafolders.SelectedIndex = 1
                              setup.removebtn.PerformClick()
                              setup.scrolltxtbox.Checked = False
                              setup.randtrackdurbox.Checked = False
                              setup.fadepercbox.Text = "80%"
                              setup.flashpercbox.Text = "70%"
                              setup.talkoverbox.Text = "30%"
                              setup.createbtn.PerformClick()
                              ' The list just read is written again.
                              Answer("File Created", "OK")
                              setup.createbtn.PerformClick()
                              setup.okbtn.PerformClick()
                          End Sub)
                   Main.SetupToolStripMenuItem.PerformClick()
                   ' Seen(0) is the beta notice and Seen(1) the Setup form's title, so Seen(2) is
                   ' the first create message. It counts one file, because gone was deleted and
                   ' other holds none.
                   Assert.EndsWith("1 Files found", Seen(2))
                   Assert.Equal({track}, IO.File.ReadAllLines(Database))
                   Assert.Equal({track}, RapidDj.mediasearch.mediafiles)
                   ' The folders left in the list are saved joined by "|", even though gone no
                   ' longer exists.
                   Assert.Equal(Media & "|" & gone, Settings.MediaLocation)
                   Assert.False(Settings.scrolltxt)
                   Assert.False(Settings.randtrackdur)
                   Assert.Equal({"80%", "70%", "30%"}, {Settings.fadeperc, Settings.flashperc, Settings.talkover})
               End Sub)
    End Sub
End Class
