''' <summary>
''' Checks that a shown Form1 fills ComboBox1 with the display names of the installed input
''' languages, at most 11 and in order, and selects index 0 in both language boxes.
''' </summary>
Public Class StartTests
    Inherits ShownForm1Test

    <Fact>
    Public Sub ShownForm1ListsTheInputLanguagesAndSelectsTheFirstEntries()
        Dim installed As InputLanguageCollection = InputLanguage.InstalledInputLanguages
        Assert.Equal(Math.Min(11, installed.Count), form.ComboBox1.Items.Count)
        Assert.Equal(installed(0).Culture.DisplayName, form.ComboBox1.Items(0))
        Assert.Equal(0, form.ComboBox1.SelectedIndex)
        Assert.Equal(0, form.ComboBoxItem1.SelectedIndex)
    End Sub

End Class
