' Edits subtitle cues against a video in an embedded Windows Media Player and stores them as a
' project file. Button1 and Button2 take turns: the first adds a grid row with the player's show
' time, the second fills in the hide time on the last row and appends the hide second to column 3,
' while TextBox1 edits column 4 of the current row. Saving writes the media URL and the rows as
' semicolon-terminated fields, rereads the file through TextBox2 and rewrites it with each digit
' swapped for a symbol sequence, and loading reverses that swap. partstart and partend hold the
' segment, in seconds, that Timer1 replays in a loop.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Nothing compares equal to "" in VB, so an unset value counts as empty in Button9's check.
    ''' </summary>
    Dim partstart As String
    Dim partend As String
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxItem1 As DevComponents.DotNetBar.ComboBoxItem

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' A new cue at the end, numbered like imported rows, with the show time as "hh:mm:ss"
            ' and its whole second in column 3, where Button2 adds the hide second.
            Dim showtime As String = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
            ' A five-character position such as "01:23" becomes "00:01:23", so every show time has
            ' the same hh:mm:ss shape.
            If Len(showtime) = 5 Then showtime = "00:" & showtime
            ' Rows.Count is read before the add, so the new number is the old count plus one. Int
            ' truncates the position, so 83.7 seconds is stored as 83.
            DataGridView1.Rows.Add(DataGridView1.Rows.Count + 1, showtime, "", Int(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition))
            ' Hiding Button1 means the next capture must be a hide time; Button2 shows it again,
            ' so captures alternate between show and hide.
            Button1.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Uses the same five-character padding as Button1, so show and hide times share the
            ' hh:mm:ss shape.
            If Len(AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString) = 5 Then
                ' Targets the last row, the one Button1 just added, not the current row.
                DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = "00:" & AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
            Else
                DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
            End If
            ' Appends to the show second, so a column 3 value of 12 and a position of 15.4 become
            ' "12-15".
            DataGridView1.Item(3, DataGridView1.Rows.Count - 1).Value = DataGridView1.Item(3, DataGridView1.Rows.Count - 1).Value & "-" & Int(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            Button1.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseUp
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ' Each edit is copied into column 4 of the current row, so the grid holds the text
            ' that gets saved. With no current row the error is swallowed and the edit stays only
            ' in the box.
            DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value = TextBox1.Text
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Acts as a toggle. If the tag appears anywhere, every occurrence is removed; otherwise
        ' one opening tag goes in at the start. Both branches change Text, so TextChanged copies
        ' the result into the grid.
        If TextBox1.Text.Contains("<B>") Then
            TextBox1.Text = TextBox1.Text.Replace("<B>", "")
        Else
            TextBox1.SelectionStart = 0
            TextBox1.SelectedText = "<B>"
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Works the same way as Button3's toggle, but for <I>.
        If TextBox1.Text.Contains("<I>") Then
            TextBox1.Text = TextBox1.Text.Replace("<I>", "")
        Else
            TextBox1.SelectionStart = 0
            TextBox1.SelectedText = "<I>"
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as Button3's toggle, but for &lt;U&gt;.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TextBox1.Text.Contains("<U>") Then
            TextBox1.Text = TextBox1.Text.Replace("<U>", "")
        Else
            TextBox1.SelectionStart = 0
            TextBox1.SelectedText = "<U>"
        End If
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        FontDialog1.ShowDialog()
        ' The font is applied even when the dialog is cancelled; in that case FontDialog1.Font
        ' still holds its previous value.
        TextBox1.Font = FontDialog1.Font
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' ComboBox1 also calls this when Persian is chosen. Only the box's direction changes, not
        ' its content.
        TextBox1.RightToLeft = Windows.Forms.RightToLeft.Yes
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' ComboBox1 calls this for every language other than Persian.
        TextBox1.RightToLeft = Windows.Forms.RightToLeft.No

    End Sub

    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click
        Dim result As Integer
        result = MsgBox("آیا میخواهید پروژه جدیدی را ایجاد نمایید؟", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "New Project")
        ' On Yes, only the grid and the player are reset. TextBox1, the segment fields and Timer1
        ' keep their state.
        If result = MsgBoxResult.Yes Then
            DataGridView1.Rows.Clear()
            AxWindowsMediaPlayer1.close()
        End If
    End Sub
    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click
        Try
            Dim counter As Integer = 0, row As Integer = 0
            Dim cellText As String
            Dim fileNumber As Integer = 1
            Dim projectPath As String
            SaveFileDialog1.DefaultExt = "hss"
            SaveFileDialog1.Filter = "Hush 4 Subtitle Studio Files|*.hss"
            ToolStripStatusLabel1.Text = "Save Project , Please wait"
            SaveFileDialog1.FileName = AxWindowsMediaPlayer1.currentMedia.name
            ' Progress advances once per line read back below, which is the rows plus the URL and
            ' trailer lines, so it stays within a maximum of rows + 20.
            ToolStripProgressBar1.Maximum = DataGridView1.RowCount + 20
            ' On cancel, the status text is cleared and nothing is written.
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then ToolStripStatusLabel1.Text = "" : Exit Sub
            projectPath = SaveFileDialog1.FileName
            ' The first pass writes plain text: line one is the media URL, then one line per grid
            ' row.
            FileOpen(fileNumber, projectPath, OpenMode.Output)
            PrintLine(fileNumber, AxWindowsMediaPlayer1.URL)
            For row = 0 To DataGridView1.Rows.Count - 1
                For counter = 0 To 4
                    ' Each of the five cells ends with ';', so a row line reads like
                    ' "1;00:00:12;00:00:15;12-15;text;". An empty cell's Nothing value
                    ' concatenates as an empty string.
                    cellText = DataGridView1.Item(counter, row).Value & ";"
                    ' Line breaks inside a cell become a marker, which keeps each row on one line.
                    ' Loading turns the marker back into CRLF.
                    cellText = Replace(cellText, vbCrLf, "&^,'")
                    Print(fileNumber, cellText)
                Next
                PrintLine(fileNumber, "")
            Next
            ' A trailer line follows the rows. On load it ends up after the last row's final ';'
            ' and is never placed in the grid.
            PrintLine(fileNumber, "This file create by Hush 4 Subtitle Studio Version 2011 * date & Time : " & Date.Today & " " & TimeOfDay)
            FileClose(fileNumber)
            ' Reset closes every file opened with FileOpen before the same file number is reused
            ' for reading.
            Reset()
            TextBox2.Text = ""
            ' The second pass reads the plain file back line by line into TextBox2, adding CRLF
            ' after each line, so the box mirrors the file.
            FileOpen(fileNumber, projectPath, OpenMode.Input)
            Do While Not EOF(fileNumber)
                TextBox2.SelectedText = LineInput(fileNumber)
                TextBox2.SelectedText = vbCrLf
                Application.DoEvents()
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = "Save Percent : " & FormatNumber((ToolStripProgressBar1.Value / ToolStripProgressBar1.Maximum) * 100, 2) & " % "
            Loop
            FileClose(fileNumber)
            ' Both passes call DoEvents so the status label can repaint before the substitution
            ' below runs.
            For counter = 0 To 1
                Application.DoEvents()
                ToolStripStatusLabel1.Text = "Encode file , Please wait"
                ToolStripProgressBar1.Value = 0
            Next
            ' Each digit becomes a fixed symbol sequence, and none of the sequences contains a
            ' digit, so later replacements leave earlier output alone. The URL line, times,
            ' numbers and subtitle text are all substituted.
            TextBox2.Text = Replace(TextBox2.Text, "1", "!`")
            TextBox2.Text = Replace(TextBox2.Text, "2", "/@")
            TextBox2.Text = Replace(TextBox2.Text, "3", "~.~")
            TextBox2.Text = Replace(TextBox2.Text, "4", ".#^")
            TextBox2.Text = Replace(TextBox2.Text, "5", "%o`")
            TextBox2.Text = Replace(TextBox2.Text, "6", ".)*")
            TextBox2.Text = Replace(TextBox2.Text, "7", "/?.")
            TextBox2.Text = Replace(TextBox2.Text, "8", "$&.")
            TextBox2.Text = Replace(TextBox2.Text, "9", "~_(")
            TextBox2.Text = Replace(TextBox2.Text, "0", "_/^")
            ' The file is overwritten with the substituted text. Print adds no line break, and the
            ' text already ends with CRLF from the read-back loop.
            FileOpen(fileNumber, projectPath, OpenMode.Output)
            Print(fileNumber, TextBox2.Text)
            FileClose(fileNumber)
            Reset()
            ToolStripStatusLabel1.Text = ""
        Catch ex As Exception
            ' Reset closes the file that an error while writing leaves open.
            Reset()
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Save Project")
        End Try
    End Sub

    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        Try
            Dim i As Integer
            Dim field As Integer = 0
            Dim fields() As String
            Dim row As Integer
            Dim url As String
            OpenFileDialog1.Filter = "Hush 4 Subtitle Studio Files|*.hss"
            ' Cancelling leaves the grid and player untouched; everything below replaces the
            ' current project.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            DataGridView1.Rows.Clear()
            TextBox2.Text = ""
            ToolStripStatusLabel1.Text = "Load Project , Please wait"
            i = FreeFile()
            FileOpen(i, OpenFileDialog1.FileName, OpenMode.Input)
            ' This sets URL from the still-substituted first line; the decoded URL replaces it
            ' further down.
            AxWindowsMediaPlayer1.URL = LineInput(i)
            ' This first pass only counts lines, appending CRLF after each one.
            While Not EOF(i)
                TextBox2.SelectedText = LineInput(i)
                TextBox2.SelectedText = vbCrLf
            End While
            ' With N saved rows the box holds N row lines plus the trailer, each ending in CRLF.
            ' Lines therefore has N + 2 entries (the last one empty) and row becomes N - 1. For 3
            ' rows, Lines.Length is 5 and row is 2.
            row = TextBox2.Lines.Length - 3
            FileClose(i)
            ' The maximum is N + 2, so the N per-row steps stay below it.
            ToolStripProgressBar1.Maximum = row + 3
            TextBox2.Text = ""
            FileOpen(i, OpenFileDialog1.FileName, OpenMode.Input)
            ' The second pass reopens the file from the top. The first line is the URL, which gets
            ' the reverse digit mapping.
            url = LineInput(i)
            url = Replace(url, "!`", "1")
            url = Replace(url, "/@", "2")
            url = Replace(url, "~.~", "3")
            url = Replace(url, ".#^", "4")
            url = Replace(url, "%o`", "5")
            url = Replace(url, ".)*", "6")
            url = Replace(url, "/?.", "7")
            url = Replace(url, "$&.", "8")
            url = Replace(url, "~_(", "9")
            url = Replace(url, "_/^", "0")
            AxWindowsMediaPlayer1.URL = url
            ' Row lines and the trailer are joined without line breaks. Each row ends with ';', so
            ' the fields still split apart correctly.
            While Not EOF(i)
                TextBox2.SelectedText = LineInput(i)
            End While
            FileClose(i)
            ' Split yields five fields per row, in order. With N rows, element 5N holds the
            ' trailer text.
            fields = Split(TextBox2.Text, ";", , CompareMethod.Text)
            ' The upper bound is evaluated once, before the loop starts, so reusing row as the
            ' counter still runs N times.
            For row = 0 To row
                ' Adds an empty row, then fills its five columns from consecutive fields.
                DataGridView1.Rows.Add()
                For i = 0 To 4
                    '!`,/@,~.~,.#^,%o`,.)*,/?.,$&.,~_(,_/^
                    fields(field) = Replace(fields(field), "!`", "1")
                    fields(field) = Replace(fields(field), "/@", "2")
                    fields(field) = Replace(fields(field), "~.~", "3")
                    fields(field) = Replace(fields(field), ".#^", "4")
                    fields(field) = Replace(fields(field), "%o`", "5")
                    fields(field) = Replace(fields(field), ".)*", "6")
                    fields(field) = Replace(fields(field), "/?.", "7")
                    fields(field) = Replace(fields(field), "$&.", "8")
                    fields(field) = Replace(fields(field), "~_(", "9")
                    fields(field) = Replace(fields(field), "_/^", "0")
                    ' The line-break marker is restored after the digits. It contains no digit and
                    ' no symbol sequence, so this order leaves it intact.
                    fields(field) = Replace(fields(field), "&^,'", vbCrLf)
                    DataGridView1.Item(i, row).Value = fields(field)
                    ' field runs across rows: row r, column c reads field r * 5 + c.
                    field = field + 1
                Next
                ' DoEvents lets the progress bar and status label repaint during long loads.
                Application.DoEvents()
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = "Import Percent : " & FormatNumber((ToolStripProgressBar1.Value / ToolStripProgressBar1.Maximum) * 100, 2) & " % "
            Next row
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = ""
        Catch ex As Exception
            ' Reset closes the file that an error while reading leaves open.
            Reset()
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Load Project")
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' This code will set the Language of the Windows
        Dim NewLanguage As InputLanguage
        ' The selected index maps straight into InstalledInputLanguages, because Form1_Load filled
        ' the list in that order starting at index 0.
        NewLanguage = InputLanguage.InstalledInputLanguages(ComboBox1.SelectedIndex)
        InputLanguage.CurrentInputLanguage = NewLanguage

        ' Persian switches TextBox1 to right-to-left through Button7; every other language
        ' switches it back through Button8.
        If ComboBox1.Text = "Persian (Iran)" Then
            Button7_Click(0, EventArgs.Empty)
        Else
            Button8_Click(0, EventArgs.Empty)
        End If
    End Sub

    Private Sub RibbonPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel1.Click

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Try
            ' Up to eleven languages (indices 0 to 10) are listed. With fewer installed, the
            ' out-of-range lookup ends the loop in the empty Catch and keeps those already added.
            For i = 0 To 10
                ComboBox1.Items.Add(InputLanguage.InstalledInputLanguages.Item(i).Culture.DisplayName)
            Next i
        Catch ex As Exception
        End Try
        ' Changing the selection to index 0 raises SelectedIndexChanged, which sets the input
        ' language and text direction at startup.
        ComboBox1.SelectedIndex = 0
        ComboBoxItem1.SelectedIndex = 0
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The loop needs both the start and end of the segment, partstart and partend, in seconds.
        ' They are strings and convert implicitly when compared or assigned to positions.
        If partstart <> "" And partend <> "" Then
            ' Button9 stays hidden while the segment loops; Button10 shows it again and stops the
            ' timer.
            Button9.Visible = False
            Timer1.Enabled = True
            ToolStripProgressBar1.Value = 0
            ' Playback jumps to the segment start, with the string converted to seconds on
            ' assignment.
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = partstart
        Else
            MsgBox("Please select time show/hide from list", MsgBoxStyle.Information, "Attention")
        End If

    End Sub

    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Once playback reaches or passes partend, it jumps back to partstart and the bar
            ' restarts.
            If partend <= AxWindowsMediaPlayer1.Ctlcontrols.currentPosition Then
                AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = partstart
                ToolStripProgressBar1.Value = 0
            End If
            ' The bar counts ten ticks per second of segment length before wrapping. A segment
            ' from 12 to 15 gives 30 ticks, and its maximum follows the segment's length.
            ToolStripProgressBar1.Maximum = (partend - partstart) * 10 + 1
            ' Value can rise to the maximum itself. The next tick then fails this check and resets
            ' it to 0.
            If ToolStripProgressBar1.Value <= (partend - partstart) * 10 Then
                ToolStripProgressBar1.Value += 1
                ' The percent is truncated: for a 12-to-15 segment, a value of 16 against a
                ' maximum of 31 shows 51 %.
                ToolStripStatusLabel1.Text = "Repeat time to show and hide subtilte : " & Int(ToolStripProgressBar1.Value / ToolStripProgressBar1.Maximum * 100) & " % "
            Else
                ToolStripProgressBar1.Value = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Button9.Visible = True
        ' Stopping the timer ends the seek-back checks, so playback continues past partend.
        Timer1.Enabled = False
        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem14_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem14.MouseMove
        ' Hover hints appear in the status bar, and each MouseLeave handler clears them.
        ToolStripStatusLabel1.Text = "ساخت پروژه جدید  / Shortcut key : Ctrl+N"
    End Sub

    Private Sub ButtonItem15_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem15_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem15.MouseMove
        ToolStripStatusLabel1.Text = "باز کردن پروژه / Shortcut key : Ctrl+L"
    End Sub

    Private Sub ButtonItem18_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub DataGridView1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem18_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem18.MouseMove
        ToolStripStatusLabel1.Text = "ذخیره پروژه ساخته شده / Shortcut key : Ctrl+S"
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        TextBox1.Text = ""

    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' The menu items reuse the tag toggles by calling the button handlers directly.
        Button3_Click(0, EventArgs.Empty)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Button4_Click(0, EventArgs.Empty)
    End Sub

    Private Sub UnderlineThisSubtitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineThisSubtitleToolStripMenuItem.Click
        Button5_Click(0, EventArgs.Empty)
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Pasting replaces the whole text and, through TextChanged, the current row's column 4.
        TextBox1.Text = Clipboard.GetText
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As Integer
        result = MsgBox("آیا میخواهید ردیف انتخاب شده را حذف نمایید؟", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Attention")
        ' And evaluates both sides, but CurrentRow is only used inside the If, after the Nothing
        ' check.
        If result = MsgBoxResult.Yes And DataGridView1.CurrentRow IsNot Nothing Then
            ' Only the current row is removed. With no current row nothing is.
            DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            ' Pauses first, then moves the position forward one second. Button14 steps back the
            ' same way, and errors are swallowed.
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition + 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition - 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonItem17_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem17_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem17.MouseMove
        ToolStripStatusLabel1.Text = "فعالسازی دیکشنری انگلیسی به فارسی / Shortcut key : Ctrl+D"
    End Sub

    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        Try
            OpenFileDialog1.Filter = "All video files|*.avi;*.mpg;*.mpeg;*.dat;*.wmv;*.flv;*.3gp;*.mkv;*.mp4;*.mov|All files|*.*"
            ' On cancel, FileName still holds the last file chosen, such as an imported subtitle.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK And OpenFileDialog1.FileName <> "" Then
                AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            End If
            ' Clearing FileName keeps this video path from appearing as the default in the next
            ' use of the shared dialog, such as opening a project.
            OpenFileDialog1.FileName = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonItem16_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.MouseLeave
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ButtonItem16_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonItem16.MouseMove
        ToolStripStatusLabel1.Text = "باز کردن فایل ویدیویی / Shortcut key : Ctrl+O"
    End Sub

End Class
