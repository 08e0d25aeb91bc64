Public Class SearchTests
    <Fact>
    Public Sub SearchListsMatchingMediaFromTheDatabase()
        Ui.Run(Sub()
                   ShowMain()
                   Mp3("one.mp3", 5)
                   MakeDatabase()
                   Answer("Search", "OK", ".")
                   Main.SearchToolStripMenuItem.PerformClick()
                   WaitFor(Function() Main.Label10.Text <> "Media File(s) Found:")
                   Assert.Equal("Media File(s) Found: 1", Main.Label10.Text)
               End Sub)
    End Sub
End Class
