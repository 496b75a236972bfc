''' <summary>Stamping cues against the player (J5), editing a clicked cue (J6), repeating a
''' cue's segment (J9) and stepping the video (J10).</summary>
Public Class CueTests
    Inherits ShownForm1Test

    ''' <summary>
    ''' Setting URL restarts the position at zero and starts the clock, so tests that need an exact
    ''' position pause first or set currentPosition themselves.
    ''' </summary>
    Public Sub New()
        form.AxWindowsMediaPlayer1.URL = "/videos/movie.avi"
    End Sub

    <Fact>
    Public Sub ShowThenHideTimeStampACueAtTheEnd()
        ' With the clock stopped, 12.4 and 15.8 stay fixed, and the stamps keep whole seconds 12
        ' and 15, which gives "12-15".
        form.AxWindowsMediaPlayer1.Ctlcontrols.pause()
        form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12.4
        form.Button1.PerformClick()
        Assert.False(form.Button1.Visible)
        form.Button1.PerformClick()
        form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15.8
        form.Button2.PerformClick()
        Assert.True(form.Button1.Visible)
        Dim row As DataGridViewRow = form.DataGridView1.Rows.Cast(Of DataGridViewRow).Single()
        Assert.Equal({"1", "00:00:12", "00:00:15", "12-15"}, row.Cells.Cast(Of DataGridViewCell).Take(4).Select(Function(c) CStr(c.Value)))
    End Sub

    <Fact>
    Public Sub ClickedCueTextIsEditedInTextBox1AndCleared()
        form.DataGridView1.Rows.Add("1", "00:00:01", "00:00:02", "1-2", "first")
        form.DataGridView1.Rows.Add("2", "00:00:03", "00:00:04", "3-4", "second")
        ' Clicking row 1 loads its column 4 text into TextBox1, and the edit is then expected back
        ' in that same row's cell.
        ClickCell(form.DataGridView1, 0, 1)
        Assert.Equal("second", form.TextBox1.Text)
        form.TextBox1.Text = "edited"
        Assert.Equal("edited", form.DataGridView1.Item(4, 1).Value)
        ' Button11 must clear only the clicked row, so row 0 keeps "first".
        form.Button11.PerformClick()
        Assert.Equal("", form.DataGridView1.Item(4, 1).Value)
        Assert.Equal("first", form.DataGridView1.Item(4, 0).Value)
    End Sub

    <Fact>
    Public Sub RepeatLoopsTheClickedSegmentUntilStopped()
        form.DataGridView1.Rows.Add("1", "00:00:00", "00:00:01", "0-1", "cue")
        ' The click sets the repeat segment from column 3, here 0 to 1 seconds.
        ClickCell(form.DataGridView1, 4, 0)
        form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5
        ' Position 5 lies outside the segment, and with a segment chosen no message may appear.
        Assert.Empty(Answering(Sub() form.Button9.PerformClick()))
        Assert.False(form.Button9.Visible)
        ' After Pump(1400) the position has to be back between 0 and 1, which playing on from 5
        ' could never give.
        Pump(1400)
        Assert.InRange(form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 0, 1)
        form.Button10.PerformClick()
        Assert.True(form.Button9.Visible)
        Assert.False(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub RepeatWithNoClickedCueOnlyAsksForOne()
        ' With no clicked row there is no segment, so Button9 shows one message and leaves itself
        ' visible and the timer off.
        Dim shown As List(Of String) = Answering(Sub() form.Button9.PerformClick(), "OK")
        Assert.Equal({"Attention|Please select time show/hide from list"}, shown)
        Assert.True(form.Button9.Visible)
        Assert.False(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub StepButtonsPauseAndMoveOneSecond()
        ' Button13 pauses and adds one second; Pump(200) afterwards proves the pause, since a
        ' running clock would pass 6.1.
        form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5
        form.Button13.PerformClick()
        Pump(200)
        Assert.InRange(form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 6, 6.1)
        ' Two steps back from 6 give 4, and with the clock stopped there is no drift to allow for.
        form.Button14.PerformClick()
        form.Button14.PerformClick()
        Assert.InRange(form.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 4, 4.1)
    End Sub

End Class
