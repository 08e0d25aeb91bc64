Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The tests run on one thread with a message loop, as the program does: the default form instances
' belong to the thread that made them. Dialogs are answered from timers, as a user would answer them.
Friend Module Ui
    Private host As Control
    Private ReadOnly answers As New List(Of Timer)
    Private ReadOnly failures As New List(Of Exception)
    ' The dialogs being answered: an answer waits for a dialog that is not one of these.
    Private ReadOnly answering As New List(Of Form)
    ' The message or title of each dialog answered
    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly Media As String = IO.Path.Combine(IO.Path.GetTempPath(), "rapiddj-tests")
    Public ReadOnly Database As String = FileIO.SpecialDirectories.CurrentUserApplicationData & "\mediafile.rdj"

    Public ReadOnly Property Main As RapidDj.Mainform
        Get
            Return Global.RapidDj.My.MyProject.Forms.Mainform
        End Get
    End Property

    Public ReadOnly Property Settings As RapidDj.My.MySettings
        Get
            Return RapidDj.My.MySettings.Default
        End Get
    End Property

    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            Dim thread As New Threading.Thread(Sub()
                                                   host = New Control
                                                   host.CreateControl()
                                                   ready.Set()
                                                   Application.Run()
                                               End Sub)
            thread.SetApartmentState(Threading.ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            ready.WaitOne()
            ' The forms and their message loop end with the tests, so the test host can exit.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() host.Invoke(New MethodInvoker(Sub()
                                                                                                     Global.RapidDj.My.MyProject.Forms.Mainform = Nothing
                                                                                                     Application.ExitThread()
                                                                                                 End Sub))
        End If
        Dim failure As Exception = Nothing
        Dim finished = host.BeginInvoke(New MethodInvoker(Sub()
                                                               Try
                                                                   Seen.Clear()
                                                                   failures.Clear()
                                                                   body()
                                                                   If failures.Count > 0 Then failure = failures(0)
                                                               Catch ex As Exception
                                                                   failure = ex
                                                               Finally
                                                                   For Each t As Timer In answers
                                                                       t.Dispose()
                                                                   Next
                                                                   answers.Clear()
                                                                   answering.Clear()
                                                               End Try
                                                           End Sub))
        ' A dialog left open holds the test: it is closed and the test fails.
        Dim stuck As String = Nothing
        While Not finished.AsyncWaitHandle.WaitOne(60000)
            host.BeginInvoke(New MethodInvoker(Sub()
                                                   Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(d) d.Modal).ToList()
                                                   stuck = "A dialog was left open: " & String.Join(", ", open.Select(Function(d) d.Text)) & "; answered: " & String.Join(", ", Seen)
                                                   open.ForEach(Sub(d) d.Close())
                                               End Sub))
        End While
        If stuck IsNot Nothing Then Throw New TimeoutException(stuck)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' A new main window, started as the program starts it, with the beta notice answered, no media
    ' database and the settings at their defaults.
    Public Sub ShowMain()
        IO.File.Delete(Database)
        If IO.Directory.Exists(Media) Then IO.Directory.Delete(Media, True)
        IO.Directory.CreateDirectory(Media)
        ' Under Mono, Reset only resets the settings once they have been read.
        If Settings.MediaLocation IsNot Nothing Then Settings.Reset()
        Global.RapidDj.My.MyProject.Forms.Mainform = Nothing
        Global.RapidDj.My.MyProject.Forms.Setupform = Nothing
        Answer("Rapid DJ Beta", "OK")
        Main.Show()
    End Sub

    ' Queues an answer to the next dialog; answers are given in the order they were queued.
    Public Sub Answer(ByVal act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        Dim shown As Form = Nothing
        AddHandler t.Tick, Sub()
                               If answers.IndexOf(t) <> 0 Then Exit Sub
                               Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               ' A dialog is answered once it has stayed on screen for a tick.
                               Dim waiting As Boolean = dialog IsNot shown
                               shown = dialog
                               If waiting OrElse dialog Is Nothing OrElse answering.Contains(dialog) Then Exit Sub
                               t.Stop()
                               answers.Remove(t)
                               answering.Add(dialog)
                               AddHandler dialog.VisibleChanged, Sub() If Not dialog.Visible Then answering.Remove(dialog)
                               Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                               Seen.Add(If(message Is Nothing, dialog.Text, CStr(message?.GetValue(dialog))))
                               Try
                                   act(dialog)
                               Catch ex As Exception
                                   failures.Add(ex)
                                   dialog.Close()
                               End Try
                           End Sub
        answers.Add(t)
        t.Start()
    End Sub

    ' Types text into the dialog's entry box, if given, then clicks the button.
    Public Sub Answer(ByVal title As String, ByVal button As String, Optional ByVal text As String = Nothing)
        Answer(Sub(dialog)
                   If title IsNot Nothing Then Assert.Equal(title, dialog.Text)
                   If text IsNot Nothing Then Entry(dialog).Text = text
                   Click(dialog, button)
               End Sub)
    End Sub

    Public Function Entry(ByVal dialog As Control) As Control
        Return All(dialog).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList))
    End Function

    Public Sub Click(ByVal dialog As Control, ByVal button As String)
        All(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
    End Sub

    Public Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        While Not done()
            If clock.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("The program did not get there in time")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Writes an MP3 file of silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz, 417 bytes each) a
    ' little over the seconds given, with an ID3 tag when a title is given.
    Public Function Mp3(ByVal name As String, ByVal seconds As Integer, Optional ByVal title As String = Nothing, Optional ByVal artist As String = "") As String
        Dim path As String = IO.Path.Combine(Media, name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        Dim data As New List(Of Byte)
        If title IsNot Nothing Then
            Dim body As New List(Of Byte)
            For Each frame In {({"TIT2", title}), ({"TPE1", artist})}
                body.AddRange(Text.Encoding.ASCII.GetBytes(frame(0)))
                body.AddRange({0, 0, 0, CByte(frame(1).Length + 1), 0, 0, 0})
                body.AddRange(Text.Encoding.ASCII.GetBytes(frame(1)))
            Next
            data.AddRange(Text.Encoding.ASCII.GetBytes("ID3"))
            data.AddRange({3, 0, 0, 0, 0, 0, CByte(body.Count)})
            data.AddRange(body)
        End If
        For i As Integer = 0 To seconds * 16000 \ 417
            data.AddRange({&HFF, &HFB, &H90, 0})
            data.AddRange(New Byte(412) {})
        Next
        IO.File.WriteAllBytes(path, data.ToArray())
        Return path
    End Function

    ' Writes MP3 files of the seconds given, titled by their names, and adds them to the playlist
    ' with Playlist > Add Manual Track(s), choosing them in the dialog.
    Public Function AddTracks(ByVal seconds As Integer, ByVal ParamArray names As String()) As String()
        Dim paths As String() = names.Select(Function(n) Mp3(n & ".mp3", seconds, n, "Artist")).ToArray()
        Answer(Sub(dialog)
                   Entry(dialog).Text = Media
                   Click(dialog, "Open")
                   WaitFor(Function() All(dialog).OfType(Of ListView)().Single().Items.Count >= names.Length)
                   Entry(dialog).Text = String.Join(" ", names.Select(Function(n) """" & n & ".mp3"""))
                   Click(dialog, "Open")
               End Sub)
        Main.AddManualTrackToolStripMenuItem.PerformClick()
        Return paths
    End Function

    ' Moves a slider as a user's drag does: the value changes, then Scroll is raised.
    Public Sub Slide(ByVal slider As TrackBar, ByVal value As Integer)
        slider.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slider, {EventArgs.Empty})
    End Sub

    ' Right-clicks a control: it gets the messages of a right click, the last of which opens its menu.
    Public Sub RightClick(ByVal target As Control)
        ' Right button down (with its button flag), up, then the context menu message
        For Each mouse In {({&H204, 2}), ({&H205, 0}), ({&H7B, target.Handle.ToInt32()})}
            GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Message.Create(target.Handle, mouse(0), New IntPtr(mouse(1)), New IntPtr(&H50005))})
        Next
    End Sub

    ' Runs Setup from the menu: adds the test media folder and creates the media database.
    Public Sub MakeDatabase()
        Answer(Sub(setup)
                   Answer("File Created", "OK")
                   Entry(setup).Text = Media
                   Click(setup, "Add")
                   Click(setup, "Create Media File")
                   Click(setup, "OK")
               End Sub)
        Main.SetupToolStripMenuItem.PerformClick()
    End Sub

    ' Searches from the menu and waits for the rows.
    Public Sub Search(ByVal term As String)
        Answer("Search", "OK", term)
        Main.SearchToolStripMenuItem.PerformClick()
        WaitFor(Function() Main.Label10.Text <> "Media File(s) Found:")
    End Sub
End Module
