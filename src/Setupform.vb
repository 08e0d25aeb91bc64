Public Class Setupform

    Public Sub New()
        InitializeComponent()
        ' The folder list is kept in My.Settings.MediaLocation, the folders joined by "|".
        For Each folder As String In My.Settings.MediaLocation.Split("|"c)
            If folder <> "" Then mediafolders.Items.Add(folder)
        Next
    End Sub

    Private Sub savefolders()
        Dim folders As New List(Of String)
        For Each folder As String In mediafolders.Items
            folders.Add(folder)
        Next
        My.Settings.MediaLocation = String.Join("|", folders)
    End Sub

    ' Adds the folder location entered to the media folders
    Private Sub addbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbtn.Click
        If Not IO.Directory.Exists(locationtxtbox.Text) Then
            MessageBox.Show("Folder Not Found: " & locationtxtbox.Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        mediafolders.Items.Add(locationtxtbox.Text)
        locationtxtbox.Clear()
        savefolders()
    End Sub

    Private Sub removebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removebtn.Click
        If mediafolders.SelectedIndex > -1 Then
            mediafolders.Items.RemoveAt(mediafolders.SelectedIndex)
            savefolders()
        End If
    End Sub

    ' Lists the media in the folders, then reads the list so searches use it at once
    Private Sub createbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles createbtn.Click
        createmediafile(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\mediafile.rdj")
        readmediafiles()
    End Sub
End Class
