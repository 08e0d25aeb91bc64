Imports HundredMilesSoftware.UltraID3Lib

''' <summary>
''' Shows a track's path, artist, title and length. getfileinfo reads the tags, reports a failed
''' read in a message box, and still fills the labels and shows the form, because the fill runs
''' after the Try.
''' </summary>
Public Class TrackInfo

    ' Shows the path and the tag information of a deck's track
    Public Sub getfileinfo(ByVal file As String)
        Dim fileinfo As New UltraID3
        Try
            fileinfo.Read(file)
        Catch ex As Exception
            MessageBox.Show("There was an error reading Tag Information For Track", "Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        pathlabel.Text = file
        artistlabel.Text = fileinfo.Artist
        titlelabel.Text = fileinfo.Title
        durationlabel.Text = fileinfo.Duration.ToString
        Me.Show()
    End Sub

End Class
