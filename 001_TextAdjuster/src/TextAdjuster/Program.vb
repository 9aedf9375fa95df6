' Entry point that enables visual styles, then runs FormMain's message loop on an STA thread until
' the form closes.
Namespace TextAdjuster
Friend NotInheritable Class Program

    Private Sub New()
    End Sub

    <STAThread()> _
    Shared Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New FormMain())
    End Sub

End Class
End Namespace
