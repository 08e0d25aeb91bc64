Imports System.Linq

Public Class PlaylistTests
    Private Shared Function Row(ByVal index As Integer) As String()
        Return Main.Playlist.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    <Fact>
    Public Sub AddManualTrackWavFilterListsWavFilesAndAddsTheirRow()
        Ui.Run(Sub()
                   ShowMain()
                   ' A 12 second WAV file: 8 kHz, 16 bit, mono
                   Dim wav As String = IO.Path.Combine(Media, "drum loop.wav")
                   Using writer As New IO.BinaryWriter(IO.File.Create(wav))
                       writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
                       writer.Write(36 + 192000)
                       writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                       writer.Write(16)
                       writer.Write(CShort(1))
                       writer.Write(CShort(1))
                       writer.Write(8000)
                       writer.Write(16000)
                       writer.Write(CShort(2))
                       writer.Write(CShort(16))
                       writer.Write(Text.Encoding.ASCII.GetBytes("data"))
                       writer.Write(192000)
                       writer.Write(New Byte(191999) {})
                   End Using
                   IO.File.WriteAllBytes(IO.Path.Combine(Media, "voice note.wma"), New Byte(99) {})
                   Dim listed As String() = Nothing
                   Answer(Sub(dialog)
                              Entry(dialog).Text = Media
                              Click(dialog, "Open")
                              All(dialog).OfType(Of ComboBox)().First(Function(c) c.Text = "Mp3 Files").SelectedIndex = 2
                              Dim view As ListView = All(dialog).OfType(Of ListView)().Single()
                              WaitFor(Function() view.Items.Count > 0)
                              listed = view.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                              Entry(dialog).Text = "drum loop.wav"
                              Click(dialog, "Open")
                          End Sub)
                   Main.AddManualTrackToolStripMenuItem.PerformClick()
                   Assert.Equal({"drum loop.wav"}, listed)
                   Assert.Equal({"DRUM LOOP.WAV", "", "00:00:12", wav}, Row(0))
               End Sub)
    End Sub
End Class
