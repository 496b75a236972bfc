' Imports a subtitle file into DataGridView1, lets a clicked row feed the editor and the playback
' segment, and writes the rows back out as a .sub file beside the open video. Import fills one row
' per timing line with five columns: number, start clock, end clock, "start-end" in whole seconds,
' and the cue text. The click handler reads columns 3 and 4, and the export reads columns 0, 1, 2
' and 4, so all three depend on that column order. TextBox2 and TextBox3 act as line buffers
' during import. The remaining handlers set hover hints on the status label, show message boxes or
' end the program.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buffer for the text lines of the cue being read during import. It is cleared at each timing
    ''' line, and after every added line its whole content is copied into that cue's text cell.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox

#Region "باز کردن فایل زیرنویس"
    ''' <summary>
    ''' Two passes over the chosen file: the first only counts lines to size the progress bar, and
    ''' the second parses the cues. A cancelled dialog leaves the table as it was. Any exception ends
    ''' the import with its message and keeps the rows added so far.
    ''' </summary>
    Private Sub ButtonItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.Click
        Try
            Dim fileNumber As Integer
            Dim showSeconds As Integer : Dim showMinutes As Integer
            Dim showHours As Integer
            Dim showTotal As Integer
            Dim hideSeconds As Integer : Dim hideMinutes As Integer
            Dim hideHours As Integer : Dim hideTotal As Integer
            ' i counts the rows added so far and is the index of the next row. cueRow keeps the
            ' row of the latest timing line, so the text lines after it land in that row.
            Dim cueRow, lineCount As Integer
            Dim i As Integer
            i = 0
            ' The filter accepts many extensions, but rows come only from lines containing " -->
            ' ". A file without such lines loads no cues.
            OpenFileDialog1.Filter = "Subtitle Files|*.utf;*.idx;*.sub;*.srt;*.smi;*.rt;*.txt;*.ass;*.ssa;*.aqt;*.mpl;*.usf;*.sup"
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            DataGridView1.Rows.Clear()
            TextBox2.Text = ""
            ToolStripStatusLabel1.Text = "Import Subtitle , Please wait"

            ' First pass: each line is appended to TextBox2 followed by CRLF, so a file of n lines
            ' gives n+1 entries in Lines, the last one empty. For example, 10 lines give lineCount
            ' 11.
            fileNumber = FreeFile()
            FileOpen(fileNumber, OpenFileDialog1.FileName, OpenMode.Input)
            Do While Not EOF(fileNumber)
                TextBox2.SelectedText = LineInput(fileNumber)
                TextBox2.SelectedText = vbCrLf
            Loop
            lineCount = TextBox2.Lines.Length
            ' Closing frees the file number, so the same number can reopen the file for the second
            ' pass.
            FileClose(fileNumber)

            ' The second pass adds 1 per line, n in all, so a Maximum of n+6 keeps Value in range.
            ' For a 10-line file the Maximum is 16 and the bar stops at 10/16 = 62.50%.
            ToolStripProgressBar1.Maximum = lineCount + 5
            TextBox2.Text = ""
            ' Reopening starts the file again from its first line.
            FileOpen(fileNumber, OpenFileDialog1.FileName, OpenMode.Input)
            Do While Not EOF(fileNumber)
                ' Here TextBox2 holds only the current line, not the whole file.
                TextBox2.Text = LineInput(fileNumber)
                ' A timing line starts a new row. Text comparison applies only to the arrow
                ' search.
                If InStr(TextBox2.Text, " --> ", CompareMethod.Text) <> 0 Then
                    DataGridView1.Rows.Add()
                    DataGridView1(0, i).Value = i + 1
                    ' For "00:01:02,500 --> 00:01:05,000", Left gives "00:01:02" and Mid from
                    ' position 17 gives " 00:01:05" with a leading space, which the export trims.
                    ' The milliseconds after each comma are not kept. Both positions assume
                    ' two-digit hours and a three-digit millisecond field.
                    DataGridView1(1, i).Value = Microsoft.VisualBasic.Left(TextBox2.Text, 8)
                    DataGridView1(2, i).Value = Mid(TextBox2.Text, 17, 9)
                    ' Each clock string is converted to whole seconds. "00:01:02" gives 2 + 1*60 +
                    ' 0*3600 = 62, and the end " 00:01:05" gives 65, stored as "62-65" in column
                    ' 3.
                    showSeconds = Second(DataGridView1(1, i).Value)
                    showMinutes = Minute(DataGridView1(1, i).Value) * 60
                    showHours = Hour(DataGridView1(1, i).Value) * 3600
                    showTotal = showSeconds + showMinutes + showHours

                    hideSeconds = Second(DataGridView1(2, i).Value)
                    hideMinutes = Minute(DataGridView1(2, i).Value) * 60
                    hideHours = Hour(DataGridView1(2, i).Value) * 3600
                    hideTotal = hideSeconds + hideMinutes + hideHours
                    DataGridView1(3, i).Value = showTotal & "-" & hideTotal
                    ' Clearing TextBox3 starts the new cue's text empty before its lines arrive.
                    cueRow = i
                    i = i + 1
                    TextBox3.Clear()
                ElseIf Not IsNumeric(TextBox2.Text) Then
                    ' Text before the first cue, such as a byte-order mark, has no row and is skipped.
                    If TextBox2.Text <> "" And i > 0 Then
                        ' Lines that are purely numeric, such as cue indexes, fail the test above,
                        ' and so does any cue text line that is only a number. Blank lines add
                        ' nothing. Later lines join with CRLF, and the whole buffer is rewritten
                        ' into column 4 each time, so the cell holds all text read so far for the
                        ' cue.
                        If TextBox3.Text <> "" Then
                            TextBox3.SelectedText = vbCrLf & TextBox2.Text
                        Else
                            TextBox3.SelectedText = TextBox2.Text
                        End If
                        DataGridView1(4, cueRow).Value = TextBox3.Text
                    End If
                End If
                ' DoEvents lets the form repaint the progress bar and status text inside the loop,
                ' and it also lets other clicks run mid-import.
                Application.DoEvents()
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = "Import Percent : " & FormatNumber((ToolStripProgressBar1.Value / ToolStripProgressBar1.Maximum * 100), 2) & " % "
            Loop
            FileClose(fileNumber)
            ' After the message box, ButtonItem16's click handler is called directly with a dummy
            ' sender and empty arguments.
            MsgBox("لطفا فایل مرتبط با زیرنویس بارگذاری شده را انتخاب نمایید", MsgBoxStyle.Information, "Attention")
            ButtonItem16_Click(0, EventArgs.Empty)
            ' On success the bar and status are reset here; the Catch does the same on failure.
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = ""
        Catch ex As Exception
            ' Reset closes the file that an error in the second pass leaves open.
            Reset()
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Import Subtitle")
        End Try
    End Sub

    ''' <summary>
    ''' Handles both CellContentClick and CellClick. A click on cell content raises both events, so
    ''' the body can run twice with the same outcome.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick, DataGridView1.CellClick
        ' A header click gives RowIndex -1, which makes Item throw before anything is assigned.
        ' The empty Catch silently drops this and any other error.
        Try
            ' The clicked cue's text goes to TextBox1 for editing, and its "start-end" seconds
            ' become the segment that Button9 repeats.
            Dim part() As String = Split(DataGridView1.Item(3, e.RowIndex).Value, "-")
            TextBox1.Text = DataGridView1.Item(4, e.RowIndex).Value
            ' Splitting "62-65" on "-" gives part(0) "62" and part(1) "65".
            partstart = part(0)
            partend = part(1)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "ساخت فایل زیرنویس , Shortcut key : Ctrl+F"

    ''' <summary>
    ''' Writes each row as an SRT-style block (number, "start,000 --&gt; end,000", text, blank line)
    ''' to the video's path plus ".sub", then reloads the video. This runs only after the Yes/No
    ''' prompt is answered Yes.
    ''' </summary>
    Private Sub ButtonItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.Click
        Try
            Dim Savename As String
            Dim fileNumber As Integer
            Dim column As Integer
            Dim row As Integer
            Dim url As String
            Dim result As Integer

            fileNumber = 1
            result = MsgBox("آیا میخواهید این پروژه را به اتمام برسانید؟ ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Complete Project")
            If result = MsgBoxResult.Yes Then
                ' With no video open there is no folder to write beside.
                If AxWindowsMediaPlayer1.URL = "" Then Throw New IO.FileNotFoundException("No video is open.")
                Savename = AxWindowsMediaPlayer1.URL & ".sub"
                ' For a video at "C:\v\movie.avi" the output is "C:\v\movie.avi.sub".
                ' OpenMode.Output creates the file or overwrites an existing one.
                FileOpen(fileNumber, Savename, OpenMode.Output)
                ' Columns are visited as 0, 1, 2 and then 4, because the step of 2 skips the
                ' seconds column 3. Trim removes the leading space that Mid left on the end time,
                ' so a row gives "00:01:02,000 --> 00:01:05,000".
                For row = 0 To DataGridView1.Rows.Count - 1
                    column = 0
                    PrintLine(fileNumber, Trim(DataGridView1(column, row).Value))
                    column = column + 1
                    Print(fileNumber, Trim(DataGridView1(column, row).Value) & ",000 --> ")
                    column = column + 1
                    Print(fileNumber, Trim(DataGridView1(column, row).Value) & ",000")
                    PrintLine(fileNumber, "")
                    column = column + 2
                    ' The text cell may hold several lines joined by CRLF during import; they are
                    ' written out as they are.
                    PrintLine(fileNumber, DataGridView1(column, row).Value)
                    PrintLine(fileNumber, "")
                Next
                FileClose(fileNumber)
                ' Reset after FileClose also closes any other file opened through FileOpen.
                Reset()
                ' The URL is saved, the player closed and the same URL reassigned, which reloads
                ' the video after the .sub file has been written.
                url = AxWindowsMediaPlayer1.URL
                MsgBox("پروژه تکمیل و فایل نوشتاری در مسیر فایل تصویری ساخته شده , اینک میتوانید فایل خود را همراه با زیر نویس مشاهده نمایید", MsgBoxStyle.Information, "Complete")
                AxWindowsMediaPlayer1.close()
                AxWindowsMediaPlayer1.URL = url
            End If
        Catch ex As Exception
            ' Reset closes the file that an error while writing leaves open.
            Reset()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Complete Project")
        End Try
    End Sub
#End Region

#Region "ButtonItem27_MouseLeave"
    ''' <summary>
    ''' This MouseLeave and the MouseMove below form a pair: the status label shows a hint while the
    ''' pointer is over the item and clears when it leaves. The same pattern repeats for
    ''' ButtonItem26, ButtonItem28 and ComboBoxItem1.
    ''' </summary>
    Private Sub ButtonItem27_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.MouseLeave
        ToolStripStatusLabel1.Text = ""

    End Sub


#End Region

    Private Sub RibbonBar2_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar2.ItemClick
    End Sub

    Private Sub ButtonItem27_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem27.MouseMove
        ToolStripStatusLabel1.Text = "ساخت فایل زیرنویس / Shortcut key : Ctrl+F"

    End Sub

    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' Every text change moves the caret back to position 0.
        TextBox4.SelectionStart = 0

    End Sub

    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")

    End Sub

    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        MsgBox("HELP")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")

    End Sub

#Region "ButtonItem26_MouseLeave"
    Private Sub ButtonItem26_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.MouseLeave
        ToolStripStatusLabel1.Text = ""

    End Sub
    Private Sub ButtonItem26_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem26.MouseMove
        ToolStripStatusLabel1.Text = "باز کردن فایل با فرمت اصلی زیرنویس / Shortcut key : Ctrl+U"

    End Sub

    Private Sub ButtonItem28_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.MouseLeave
        ToolStripStatusLabel1.Text = ""

    End Sub

    Private Sub ButtonItem28_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem28.MouseMove
        ToolStripStatusLabel1.Text = "مترجم متون زیرنویس / Shortcut key : Ctrl+T"
    End Sub


#End Region

    Private Sub ComboBoxItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxItem1.Click

    End Sub

#Region "ComboBoxItem"
    Private Sub ComboBoxItem1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxItem1.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub
    Private Sub ComboBoxItem1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxItem1.MouseMove
        ToolStripStatusLabel1.Text = "انتخاب زبان جهت ترجمه"
    End Sub
#End Region

    ''' <summary>
    ''' ButtonItem20 and ButtonItem1 show the same About message box.
    ''' </summary>
    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        MsgBox("Hush 4 Subtitle Studio Second Edition (Free Version)" & vbCrLf & "Programmer : Mr_Sample" & vbCrLf _
               & "Website : www.devsite.example" & vbCrLf & "Email : mr_sample@mail.example" & vbCrLf _
               & "SmS Number : 09120000000", MsgBoxStyle.Information, "About")
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        MsgBox("Hush 4 Subtitle Studio Second Edition (Free Version)" & vbCrLf & "Programmer : Mr_Sample" & vbCrLf _
         & "Website : www.devsite.example" & vbCrLf & "Email : mr_sample@mail.example" & vbCrLf _
         & "SmS Number : 09120000000", MsgBoxStyle.Information, "About")
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        End
    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")

    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")

    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        MsgBox("این قابلیت فعال نیست", MsgBoxStyle.Exclamation, "توجه کنید")

    End Sub
End Class
