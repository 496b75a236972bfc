''' <summary>Tags (J7), font, direction and input language (J8), clipboard (J11) and row delete
''' (J12).</summary>
Public Class TextTests
    Inherits ShownForm1Test

    <Fact>
    Public Sub TagsGoAtTheStartAndASecondPressRemovesEveryCopy()
        form.TextBox1.Text = "Hello"
        ' Each tag command puts its tag at the start of the text, so later tags stand in front of
        ' earlier ones.
        form.Button3.PerformClick()
        Assert.Equal("<B>Hello", form.TextBox1.Text)
        form.ToolStripMenuItem5.PerformClick()
        Assert.Equal("<I><B>Hello", form.TextBox1.Text)
        form.UnderlineThisSubtitleToolStripMenuItem.PerformClick()
        ' Now "<U><I><B>Hello": each second press removes its tag, "<B>" wherever it stands.
        form.Button4.PerformClick()
        ' The extra <B> added mid-text after the first removal checks that the removals leave no
        ' tag anywhere, so only "Hello again" remains.
        form.TextBox1.Text &= " <B>again"
        form.ToolStripMenuItem4.PerformClick()
        form.Button5.PerformClick()
        Assert.Equal("Hello again", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub FontDialogAndDirectionButtonsSetTextBox1()
        ' FontDialog1 is given the font beforehand, and the OK answer makes Button6 apply it to
        ' TextBox1, so its size arrives as 14.
        form.FontDialog1.Font = New Font(FontFamily.GenericSerif, 14)
        Answering(Sub() form.Button6.PerformClick(), "OK")
        Assert.Equal(14, form.TextBox1.Font.Size)
        ' Button7 turns right-to-left on and Button8 turns it off again.
        form.Button7.PerformClick()
        Assert.Equal(RightToLeft.Yes, form.TextBox1.RightToLeft)
        form.Button8.PerformClick()
        Assert.Equal(RightToLeft.No, form.TextBox1.RightToLeft)
    End Sub

    <Fact>
    Public Sub ChosenInputLanguageIsSwitchedToAndOnlyPersianIsRightToLeft()
        ' The selection made at start-up must already have switched the input to the first
        ' installed language.
        Assert.Equal(InputLanguage.InstalledInputLanguages(0).Culture, InputLanguage.CurrentInputLanguage.Culture)
        ' Mono installs one input language, so its entry is renamed to reach the Persian branch.
        form.ComboBox1.Items(0) = "Persian (Iran)"
        Invoke(form.ComboBox1, "OnSelectedIndexChanged", EventArgs.Empty)
        Assert.Equal(RightToLeft.Yes, form.TextBox1.RightToLeft)
        ' Only the exact entry "Persian (Iran)" turns right-to-left on, so plain "Persian" must
        ' turn it off.
        form.ComboBox1.Items(0) = "Persian"
        Invoke(form.ComboBox1, "OnSelectedIndexChanged", EventArgs.Empty)
        Assert.Equal(RightToLeft.No, form.TextBox1.RightToLeft)
    End Sub

    <Fact>
    Public Sub CopyAndPasteGoThroughTheClipboard()
        form.TextBox1.Text = "copied cue"
        ' ToolStripMenuItem1 copies TextBox1 to the clipboard, and ToolStripMenuItem2 replaces
        ' TextBox1's text with the clipboard's.
        form.ToolStripMenuItem1.PerformClick()
        Assert.Equal("copied cue", Clipboard.GetText())
        Clipboard.SetText("pasted cue")
        form.ToolStripMenuItem2.PerformClick()
        Assert.Equal("pasted cue", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentRowOnlyAfterYes()
        form.DataGridView1.Rows.Add("1", "00:00:01", "00:00:02", "1-2", "first")
        form.DataGridView1.Rows.Add("2", "00:00:03", "00:00:04", "3-4", "second")
        ' Delete acts on the current row, set here to row 0, and No must keep both rows.
        form.DataGridView1.CurrentCell = form.DataGridView1.Item(0, 0)
        Answering(Sub() form.ToolStripMenuItem3.PerformClick(), "No")
        Assert.Equal(2, form.DataGridView1.Rows.Count)
        Answering(Sub() form.ToolStripMenuItem3.PerformClick(), "Yes")
        Assert.Equal("second", form.DataGridView1.Rows.Cast(Of DataGridViewRow).Single().Cells(4).Value)
        ' Yes on the one remaining row empties the list.
        Answering(Sub() form.ToolStripMenuItem3.PerformClick(), "Yes")
        ' The list is empty now, so there is no current row for Yes to remove.
        Answering(Sub() form.ToolStripMenuItem3.PerformClick(), "Yes")
        Assert.Equal(0, form.DataGridView1.Rows.Count)
    End Sub

End Class
