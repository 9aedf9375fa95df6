' What differs between the parts' FormMain: 002 has a MainMenu and a Splitter.
Module Part

    Public Const SplitName As String = "splitter1"
    Public Const SplitProperty As String = "SplitPosition"

    Function MenuItem(ByVal form As Form, ByVal top As Integer, ByVal item As Integer) As MenuItem
        Return form.Menu.MenuItems(top).MenuItems(item)
    End Function

End Module
