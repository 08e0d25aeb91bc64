' Stand-in for HundredMilesSoftware.UltraID3Lib.UltraID3, an outside tag reader that can't be had
' here. It reads the tags and the play length with TagLibSharp.
Namespace HundredMilesSoftware.UltraID3Lib
    Public Class UltraID3
        Public Property Title As String = ""
        Public Property Artist As String = ""
        Public Property Duration As TimeSpan

        ' Reads the file's tags; throws when the file is missing or of a kind that can't be read.
        Public Sub Read(ByVal path As String)
            Using file As TagLib.File = TagLib.File.Create(path)
                Title = If(file.Tag.Title, "")
                Artist = If(file.Tag.FirstPerformer, "")
                Duration = TimeSpan.FromSeconds(Math.Floor(file.Properties.Duration.TotalSeconds))
            End Using
        End Sub
    End Class
End Namespace
