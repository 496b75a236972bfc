''' <summary>New project (J2), open video (J3), import subtitle (J4), save and load .hss (J13,
''' J14) and build .sub (J15), each from its ribbon command's Ctrl key.</summary>
Public Class ProjectFileTests
    Inherits ShownForm1Test

    ''' <summary>
    ''' Each test gets its own folder, and Dispose deletes it with everything in it after the base
    ''' cleanup.
    ''' </summary>
    Private ReadOnly folder As String = TempFolder()

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Turns the grid into rows of cell strings so that whole tables compare in one Equal.
    ''' </summary>
    Private Function Cells(ByVal grid As DataGridView) As String()()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()).ToArray()
    End Function

    <Fact>
    Public Sub NewProjectEmptiesTheListAndClosesTheVideoOnlyAfterYes()
        form.DataGridView1.Rows.Add("1", "00:00:01", "00:00:02", "1-2", "cue")
        form.AxWindowsMediaPlayer1.URL = "/videos/movie.avi"
        ' No must change nothing, so the row and the URL survive; Yes then clears both.
        Answering(Sub() Press(form, Keys.Control Or Keys.N), "No")
        Assert.Equal(1, form.DataGridView1.Rows.Count)
        Assert.Equal("/videos/movie.avi", form.AxWindowsMediaPlayer1.URL)
        Answering(Sub() Press(form, Keys.Control Or Keys.N), "Yes")
        Assert.Equal(0, form.DataGridView1.Rows.Count)
        Assert.Equal("", form.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub OpenVideoPlaysTheChosenFile()
        Dim video As String = IO.Path.Combine(folder, "movie.avi")
        IO.File.WriteAllText(video, "")
        ' The Ctrl+O dialog is answered with this path, and the player's URL must equal it.
        Answering(Sub() Press(form, Keys.Control Or Keys.O), video)
        Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub ImportFillsOneRowPerCueThenOpensTheVideo()
        Dim subtitle As String = IO.Path.Combine(folder, "movie.srt")
        Dim video As String = IO.Path.Combine(folder, "movie.avi")
        ' Cue 1 has two text lines, which the import joins with CR LF; cue 2 starts past an hour,
        ' so 01:00:10 gives 10 + 0 + 3600 = 3610.
        IO.File.WriteAllText(subtitle, "1" & vbCrLf & "00:01:02,500 --> 00:01:05,000" & vbCrLf & "Hello" & vbCrLf & "there" & vbCrLf & vbCrLf &
                             "2" & vbCrLf & "01:00:10,000 --> 01:00:12,000" & vbCrLf & "Bye" & vbCrLf, New Text.UTF8Encoding(True))
        IO.File.WriteAllText(video, "")
        ' The answers are used in order: the subtitle path for the open dialog, OK for the message
        ' after the import, and the video path for the dialog that Ctrl+O's handler opens.
        Answering(Sub() Press(form, Keys.Control Or Keys.U), subtitle, "OK", video)
        Assert.Equal({({"1", "00:01:02", " 00:01:05", "62-65", "Hello" & vbCrLf & "there"}),
                      ({"2", "01:00:10", " 01:00:12", "3610-3612", "Bye"})}, Cells(form.DataGridView1))
        Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub CancelledFileDialogsKeepTheTableAndTheVideoAndWriteNothing()
        Dim video As String = IO.Path.Combine(folder, "movie.avi")
        Dim subtitle As String = IO.Path.Combine(folder, "movie.srt")
        IO.File.WriteAllText(subtitle, "1" & vbCrLf & "00:00:01,000 --> 00:00:02,000" & vbCrLf & "cue" & vbCrLf)
        form.AxWindowsMediaPlayer1.URL = video
        ' The video dialog after the import opens with the subtitle file chosen.
        Answering(Sub() Press(form, Keys.Control Or Keys.U), subtitle, "OK", "Cancel")
        ' Cancelling import, load and save must each leave the grid, the player and the disk as
        ' they were.
        For Each key As Keys In {Keys.U, Keys.L, Keys.S}
            Answering(Sub() Press(form, Keys.Control Or key), "Cancel")
        Next
        Assert.Equal("cue", form.DataGridView1.Item(4, 0).Value)
        Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
        Assert.False(IO.File.Exists(form.SaveFileDialog1.FileName))
        Assert.Equal("", form.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub FileJobsThatFailSaySoAndClearTheStatus()
        Dim subtitle As String = IO.Path.Combine(folder, "movie.srt")
        Dim project As String = IO.Path.Combine(folder, "movie.hss")
        ' The short start time breaks the fixed-position layout the import expects, and the test
        ' looks for the error box titled Import Subtitle.
        IO.File.WriteAllText(subtitle, "1" & vbCrLf & "0:1:2,500 --> 00:01:05,000" & vbCrLf & "Hello" & vbCrLf)
        ' A project cut short: its one row holds two fields before the trailer.
        IO.File.WriteAllText(project, "movie.avi" & vbCrLf & "one;two;" & vbCrLf & "trailer" & vbCrLf)
        Dim shown As New List(Of String)
        ' All the jobs add their box titles to one list, so the expected order shows which box
        ' each answer met.
        shown.AddRange(Answering(Sub() Press(form, Keys.Control Or Keys.U), subtitle, "OK"))
        shown.AddRange(Answering(Sub() Press(form, Keys.Control Or Keys.L), project, "OK"))
        ' With the player closed there is no video path, so the first build throws before any file
        ' is opened and shows its question box and then its error box.
        form.AxWindowsMediaPlayer1.close()
        shown.AddRange(Answering(Sub() Press(form, Keys.Control Or Keys.S), "OK"))
        shown.AddRange(Answering(Sub() Press(form, Keys.Control Or Keys.F), "Yes", "OK"))
        ' A folder that does not exist makes FileOpen fail inside the build, so its Catch gives
        ' the second pair of Complete Project titles.
        form.AxWindowsMediaPlayer1.URL = IO.Path.Combine(folder, "missing", "movie.avi")
        shown.AddRange(Answering(Sub() Press(form, Keys.Control Or Keys.F), "Yes", "OK"))
        Assert.Equal({"Open", "Import Subtitle", "Open", "Load Project", "Save Project", "Complete Project", "Complete Project", "Complete Project", "Complete Project"},
                     shown.Select(Function(s) s.Split("|"c)(0)))
        ' Every failure path must leave the status label empty and the progress bar at zero.
        Assert.Equal("", form.ToolStripStatusLabel1.Text)
        Assert.Equal(0, form.ToolStripProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub SavedProjectIsEncodedAndLoadsBackWithItsVideo()
        Dim project As String = IO.Path.Combine(folder, "movie.hss")
        ' The space and the digits in the video name exercise the encoding, since the saved file
        ' may hold no digit at all.
        form.AxWindowsMediaPlayer1.URL = IO.Path.Combine(folder, "movie 2011.avi")
        form.DataGridView1.Rows.Add("1", "00:00:12", "00:00:15", "12-15", "Two" & vbCrLf & "lines")
        form.DataGridView1.Rows.Add("2", "00:01:40", "00:01:49", "100-109", "One line")
        Answering(Sub() Press(form, Keys.Control Or Keys.S), project)
        Dim lines() As String = IO.File.ReadAllLines(project)
        ' Four lines: the video path, one line per row, and a trailer line, the same layout as the
        ' short project in the failure test.
        Assert.Equal(4, lines.Length)
        Assert.DoesNotContain(IO.File.ReadAllText(project), Function(c) Char.IsDigit(c))
        Assert.EndsWith("movie /@_/^!`!`.avi", lines(0))

        ' A second form loads the project, so its grid and URL can only come from the file.
        Dim loaded As Form1 = ShownForm1()
        Answering(Sub() Press(loaded, Keys.Control Or Keys.L), project)
        Assert.Equal(Cells(form.DataGridView1), Cells(loaded.DataGridView1))
        Assert.Equal(form.AxWindowsMediaPlayer1.URL, loaded.AxWindowsMediaPlayer1.URL)
        loaded.Close()
    End Sub

    <Fact>
    Public Sub BuildWritesOneCuePerRowBesideTheVideo()
        Dim video As String = IO.Path.Combine(folder, "movie.avi")
        form.AxWindowsMediaPlayer1.URL = video
        ' The end times begin with a space, as the import leaves them, and the output below must
        ' not show it.
        form.DataGridView1.Rows.Add("1", "00:01:02", " 00:01:05", "62-65", "Hello" & vbCrLf & "there")
        form.DataGridView1.Rows.Add("2", "00:01:10", " 00:01:12", "70-72", "Bye")
        Answering(Sub() Press(form, Keys.Control Or Keys.F), "Yes", "OK")
        ' Column 3 never appears in the output, and each cue ends with a blank line, so the file
        ' ends with two line breaks.
        Assert.Equal("1" & vbCrLf & "00:01:02,000 --> 00:01:05,000" & vbCrLf & "Hello" & vbCrLf & "there" & vbCrLf & vbCrLf &
                     "2" & vbCrLf & "00:01:10,000 --> 00:01:12,000" & vbCrLf & "Bye" & vbCrLf & vbCrLf,
                     IO.File.ReadAllText(video & ".sub"))
        ' After the build the same video is set on the player again.
        Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
    End Sub

End Class
