' What differs between the parts' FormMain: 001 has a MenuStrip and a SplitContainer.
Module Part

    Public Const SplitName As String = "splitContainer1"
    Public Const SplitProperty As String = "SplitterDistance"

    Function MenuItem(ByVal form As Form, ByVal top As Integer, ByVal item As Integer) As ToolStripItem
        Return CType(form.MainMenuStrip.Items(top), ToolStripMenuItem).DropDownItems(item)
    End Function

End Module
