' Stand-in for DevComponents DotNetBar, a commercial ribbon library that no package registry serves.
' Each class is the nearest Windows Forms control, with only the members this program uses.
Namespace DevComponents.DotNetBar

    Public Class RibbonPanel
        Inherits Panel
    End Class

    ''' <summary>A bar of ribbon commands; ItemClick is raised for the command clicked.</summary>
    Public Class RibbonBar
        Inherits MenuStrip

        Public Event ItemClick As EventHandler

        Protected Overrides Sub OnItemClicked(ByVal e As ToolStripItemClickedEventArgs)
            MyBase.OnItemClicked(e)
            RaiseEvent ItemClick(e.ClickedItem, e)
        End Sub
    End Class

    ''' <summary>A ribbon command; ShortcutKeys gives its Ctrl key.</summary>
    Public Class ButtonItem
        Inherits ToolStripMenuItem
    End Class

    Public Class ComboBoxItem
        Inherits ToolStripComboBox
    End Class

End Namespace
