''' <summary>
''' Builds a plain-text index of audio and video files, loads it into a shared list, and adds random
''' picks from that list to the playlist. createmediafile scans each folder in
''' Setupform.mediafolders, including subfolders, for seven extensions and writes the lowercased
''' paths one per line. readmediafiles reloads mediafiles from mediafile.rdj in the user's
''' application data folder. addrandomsongs draws from mediafiles, so readmediafiles must run first,
''' and a new scan is only seen if it was written to that same file.
''' </summary>
Module mediasearch
    Public mediafiles As New List(Of String)
    Public Sub createmediafile(ByVal output As String)
        Cursor.Current = Cursors.WaitCursor
        Dim count As Integer
        Dim folders As New ArrayList
        For Each item As String In Setupform.mediafolders.Items
            folders.Add(item)
        Next
        Dim searchfiles As New List(Of String)
        Dim filetypes() As String = {"*.wav", "*.wma", "*.ogg", "*.snd", "*.mid", "*.wmv", "*.mp3"}
        ' Extension is the outer loop, so paths come out grouped by type rather than by folder;
        ' overlapping folders list a file twice, since duplicates are kept.
        For Each filetype In filetypes
            For Each folder As String In folders
                ' A failure logs and moves to the next folder for this extension; exceptions other
                ' than these two propagate.
                Try
                    For Each Filename As String In My.Computer.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchAllSubDirectories, filetype)
                        Mainform.messagelabel.Text = Filename
                        ' Lets the label repaint and the window respond during long scans.
                        Application.DoEvents()
                        searchfiles.Add(Filename.ToLower)
                    Next
                Catch ex As UnauthorizedAccessException
                    Mainform.logmessage("Can't Add Directory/File " & ex.Message)
                Catch ex As IO.IOException
                    Mainform.logmessage("Can't Add Directory/File " & ex.Message)
                End Try
            Next
        Next


        Dim writer As New System.IO.StreamWriter(output, False)
        ' count equals lines written, e.g. 3 wav plus 2 mp3 matches give 5.
        For Each file In searchfiles
            count = count + 1
            writer.WriteLine(file)
        Next
        writer.Dispose()
        Cursor.Current = Cursors.Default
        If IO.File.Exists(output) Then
            MessageBox.Show("File Created: " & output & vbCrLf & FormatNumber(count, 0) & " Files found", "File Created", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("There was an error" & vbCrLf & "file not created", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Mainform.messagelabel.Text = "No Messages"
    End Sub
    Public Sub readmediafiles()
        mediafiles.Clear()
        Cursor.Current = Cursors.WaitCursor
        If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\mediafile.rdj") Then
            Dim reader As New IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\mediafile.rdj")
            ' Every line becomes an entry, blank lines included.
            While reader.Peek >= 0
                mediafiles.Add(reader.ReadLine)
            End While
            reader.Close()
        Else
            Mainform.addmessage("Media File Not Created, Please Run Setup")
        End If
        Cursor.Current = Cursors.Default
    End Sub
    Public Sub addrandomsongs()
        Dim tracks As Byte
        Try
            ' Because tracks is a Byte, non-numeric text or Cancel raises InvalidCastException and
            ' values outside 0-255 raise OverflowException; 101-255 fall to the range check below.
            tracks = InputBox("How Many To Add To Playlist" & Chr(13) & "1-100")
        Catch ex As InvalidCastException
            MessageBox.Show("Must Only enter Numbers 1-100 ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Catch ex As OverflowException
            MessageBox.Show("Must Only enter Numbers 1-100 ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If tracks > 100 Then
            MessageBox.Show("No more then 100 tracks allowed at one time", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf tracks < 1 Then

            MessageBox.Show("Must Enter A Value more then 1", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        For i As Integer = 1 To tracks
            Dim index As Integer
            Randomize()
            ' Rnd is in [0,1), so with 40 entries a draw of 0.99 gives index 39; indexes may
            ' repeat across passes.
            index = Int(Rnd() * mediafiles.Count)
            ' Depends only on tracks, so it triggers on the first pass before anything is added,
            ' including when the list is empty.
            If tracks > mediafiles.Count Then
                MessageBox.Show(mediafiles.Count & " Files In The Database" & Chr(13) & "please Add more files to database", "Database Items", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim trackinfo As New HundredMilesSoftware.UltraID3Lib.UltraID3
            Try
                ' A tag read failure stops the loop; tracks already added stay in the playlist.
                trackinfo.Read(mediafiles(index))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            ' Columns are name, blank, duration, full path.
            With Mainform.Playlist.Items.Add(IO.Path.GetFileNameWithoutExtension(mediafiles(index)))
                .SubItems.Add("")
                If My.Settings.randtrackdur = True Then
                    .SubItems.Add(trackinfo.Duration.ToString)
                Else
                    .SubItems.Add("00:00:00")
                End If
                .SubItems.Add(mediafiles(index))
            End With
        Next
        Cursor.Current = Cursors.Default
    End Sub
End Module
