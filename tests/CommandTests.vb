''' <summary>About and help (J16), features marked not active (J17), status-bar hints (J18) and
''' the registry helper (J19).</summary>
Public Class CommandTests
    Inherits ShownForm1Test

    ''' <summary>
    ''' ButtonItem20 and ButtonItem1 build the same About text, so the test checks only the start of
    ''' the first entry and that the second is identical; ButtonItem19 passes MsgBox no title, so
    ''' only the text after the bar is checked.
    ''' </summary>
    <Fact>
    Public Sub AboutAndHelpShowTheirMessages()
        ' Each entry in the returned list is read as a title, a bar, then the message text, and
        ' one answer is given for each box, three OKs here.
        Dim shown As List(Of String) = Answering(Sub()
                                                     form.ButtonItem20.PerformClick()
                                                     form.ButtonItem1.PerformClick()
                                                     form.ButtonItem19.PerformClick()
                                                 End Sub, "OK", "OK", "OK")
        Assert.StartsWith("About|Hush 4 Subtitle Studio Second Edition (Free Version)", shown(0))
        Assert.Equal(shown(0), shown(1))
        Assert.EndsWith("|HELP", shown(2))
    End Sub

    <Fact>
    Public Sub FeaturesThatAreNotActiveSaySo()
        Dim shown As List(Of String) = Answering(Sub()
                                                     ' Ctrl+T and Ctrl+D are the keys the status hints
                                                     ' give for ButtonItem28 and ButtonItem17, so the six
                                                     ' actions reach the six handlers that show the same
                                                     ' message.
                                                     Press(form, Keys.Control Or Keys.T)
                                                     Press(form, Keys.Control Or Keys.D)
                                                     form.ButtonItem12.PerformClick()
                                                     form.ButtonItem3.PerformClick()
                                                     form.ButtonItem4.PerformClick()
                                                     form.Button15.PerformClick()
                                                 End Sub, "OK", "OK", "OK", "OK", "OK", "OK")
        ' Repeat builds six equal entries, so a handler that showed no box or two boxes would
        ' change the count and fail.
        Assert.Equal(Enumerable.Repeat("توجه کنید|این قابلیت فعال نیست", 6), shown)
    End Sub

    <Fact>
    Public Sub StatusBarHintsFollowThePointerOverTheRibbon()
        ' Each hint is compared only at its end: the Ctrl key for the ribbon commands, and the
        ' whole text for the combo box, whose hint names no key.
        Dim hints As New Dictionary(Of ToolStripItem, String) From {
            {form.ButtonItem14, "Ctrl+N"}, {form.ButtonItem15, "Ctrl+L"}, {form.ButtonItem16, "Ctrl+O"},
            {form.ButtonItem17, "Ctrl+D"}, {form.ButtonItem18, "Ctrl+S"}, {form.ButtonItem26, "Ctrl+U"},
            {form.ButtonItem27, "Ctrl+F"}, {form.ButtonItem28, "Ctrl+T"}, {form.ComboBoxItem1, "انتخاب زبان جهت ترجمه"}}
        For Each hint In hints
            ' The item's protected OnMouseMove and OnMouseLeave are raised by name, so no real
            ' pointer is needed; each leave must empty the label before the next item is tried.
            Invoke(hint.Key, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
            Assert.EndsWith(hint.Value, form.ToolStripStatusLabel1.Text)
            Invoke(hint.Key, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal("", form.ToolStripStatusLabel1.Text)
        Next
        ' The label is filled by hand first, so the check below shows that leaving the grid clears
        ' whatever text was there.
        form.ToolStripStatusLabel1.Text = "hint"
        Invoke(form.DataGridView1, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal("", form.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub RegistryValueIsStoredUnderNewNestedKeysAndReadBack()
        ' A new GUID under Software keeps each run's keys apart from other runs and from real
        ' settings, and Finally removes the whole tree even when an assertion fails.
        Dim root As String = "Software\Hush4Tests" & Guid.NewGuid().ToString("N")
        Try
            ' Both keys in the nested path are new, so the save has to create them before it can
            ' store the value.
            fnSaveRegKey(enRegRoot.HKEY_CURRENT_USER, root & "\Project\Recent", "Video", "/videos/movie.avi")
            Assert.Equal("/videos/movie.avi", fnGetRegKey(enRegRoot.HKEY_CURRENT_USER, root & "\Project\Recent", "Video"))
            ' A missing value, a missing last key and a missing middle key must each read back as
            ' Nothing rather than throw.
            Assert.Null(fnGetRegKey(enRegRoot.HKEY_CURRENT_USER, root & "\Project\Recent", "Missing"))
            Assert.Null(fnGetRegKey(enRegRoot.HKEY_CURRENT_USER, root & "\Project\Missing", "Video"))
            Assert.Null(fnGetRegKey(enRegRoot.HKEY_CURRENT_USER, root & "\Missing\Recent", "Video"))
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(root)
        End Try
    End Sub

End Class
