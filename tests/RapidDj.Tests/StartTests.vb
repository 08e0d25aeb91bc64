''' <summary>
''' Checks what the main window shows straight after ShowMain. These are the beta notice as the only
''' dialog, the title, the start log entry, the empty decks, the setup prompt, a filled-in date and
''' an empty playlist count. Through reflection it then calls the application's OnCreateMainForm and
''' confirms that the main form it sets is the same default Mainform instance the tests use.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsBetaNoticeThenEmptyDecksAndAsksForSetup()
        Ui.Run(Sub()
                   ShowMain()
                   ' The beta notice is the only dialog answered during startup.
                   Assert.Equal({"Rapid DJ Beta"}, Seen)
                   Assert.Equal("Rapid DJ Beta", Main.Text)
                   Assert.Contains("Application Started", Main.Logtextbox.Text)
                   Assert.Equal("No Track Loaded", Main.P1StatusLabel.Text)
                   Assert.Equal("No Track Loaded", Main.P2StatusLabel.Text)
                   WaitFor(Function() Main.messagelabel.Text.EndsWith("Media File Not Created, Please Run Setup"), 5)
                   ' The date label starts as a placeholder, and a timer replaces it with a real
                   ' date.
                   WaitFor(Function() Main.DateLabel.Text <> "00/00/0000")
                   Assert.Equal("Playlist Items:0", Main.playlistcountlabel.Text)
                   ' The start shows this same default instance as the main window.
                   Dim start = GetType(ApplicationServices.WindowsFormsApplicationBase)
                   Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   start.GetMethod("OnCreateMainForm", flags).Invoke(Global.RapidDj.My.MyProject.Application, Nothing)
                   Assert.Same(Main, start.GetProperty("MainForm", flags).GetValue(Global.RapidDj.My.MyProject.Application))
               End Sub)
    End Sub
End Class
