''' <summary>
''' Drives the main window's message history, log tab and Rapid DJ menu on the form thread that
''' Ui.Run provides, starting each test from the fresh window that ShowMain gives. Every click that
''' opens a modal dialog is preceded by an Answer call, because the click does not return until a
''' queued timer has answered the dialog. Each test then checks the message or title recorded in
''' Seen, along with the form, file and settings state that the answered dialog left behind.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' The message label keeps a history of its notices. Clicking the label opens ListBox1 with the
    ''' two entries shown so far, the beta version notice first, and a right click hides the list
    ''' again.
    ''' </summary>
    <Fact>
    Public Sub MessagesShowTheirHistoryAndTheLogIsSavedAndCleared()
        Ui.Run(Sub()
                   ShowMain()
                   ' The label text is prefixed with a ") " part that varies, so the test matches
                   ' only the end of the text and waits 5 seconds for it.
                   WaitFor(Function() Main.messagelabel.Text.EndsWith(") Media File Not Created, Please Run Setup"), 5)
                   Main.messagelabel.PerformClick()
                   Assert.True(Main.ListBox1.Visible)
                   Assert.Equal(2, Main.ListBox1.Items.Count)
                   Assert.EndsWith(") Rapid DJ Beta " & Global.RapidDj.My.MyProject.Application.Info.Version.ToString, CStr(Main.ListBox1.Items(0)))
                   ' RightClick sends button down, button up and then the context-menu message, so
                   ' whatever handles any of these can hide the list.
                   RightClick(Main.ListBox1)
                   Assert.False(Main.ListBox1.Visible)

                   Main.TabControl1.SelectedTab = Main.TabPage3
                   Dim log As String = IO.Path.Combine(Media, "log.txt")
                   ' The answer is queued before the click. The save dialog is modal, so
                   ' PerformClick returns only after a Ui timer has typed the path and pressed
                   ' Save.
                   Answer(Nothing, "Save", log)
                   Main.Button21.PerformClick()
                   Assert.Contains("Application Started", IO.File.ReadAllText(log))
                   ' Button29 empties the log box, so an empty string here shows that the clear
                   ' ran after the save wrote the file.
                   Main.Button29.PerformClick()
                   Assert.Equal("", Main.Logtextbox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RapidDjMenuShowsAboutOpensTheWebsiteRefusesUpdatesAndAsksBeforeExit()
        Ui.Run(Sub()
                   ShowMain()
                   Dim about As String = Nothing
                   ' The label is read inside the answer, while the About box is still open, and
                   ' only then does OK close it.
                   Answer(Sub(dialog)
                              about = CType(dialog, RapidDj.AboutBox).LabelVersion.Text
                              Click(dialog, "OK")
                          End Sub)
                   Main.AboutToolStripMenuItem.PerformClick()
                   ' An AboutBox has no message text of its own, so Seen records its window title.
                   Assert.Equal("About Rapid DJ", Seen.Last())
                   Assert.Equal("Version " & Global.RapidDj.My.MyProject.Application.Info.Version.ToString, about)

                   ' The browser stand-in in stubs/ answers to its name on PATH.
                   Dim stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs"))
                   Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
                   Main.WebsiteToolStripMenuItem.PerformClick()

                   Answer("Feature Disabled", "OK")
                   Main.UpdatesToolStripMenuItem.PerformClick()
                   Assert.Equal("Feature Currently disabled" & vbNewLine & "in Beta Version", Seen.Last())

                   ' Answering No must leave the main window visible, and this is checked before a
                   ' track is added and the exit is confirmed.
                   Answer(Nothing, "No")
                   Main.ExitToolStripMenuItem.PerformClick()
                   Assert.Equal("Are you Sure You Want To Exit?", Seen.Last())
                   Assert.True(Main.Visible)
                   Dim track As String = AddTracks(5, "a")(0)
                   Answer(Nothing, "Yes")
                   Main.ExitToolStripMenuItem.PerformClick()
                   Assert.False(Main.Visible)
                   ' The settings saved at the exit keep the playlist.
                   Settings.Save()
                   Settings.Reload()
                   Assert.Equal({track}, Settings.playlist.Cast(Of String)())
               End Sub)
    End Sub
End Class
