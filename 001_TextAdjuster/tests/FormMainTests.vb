' The forms and the INI file are shared by every test, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives each job through FormMain as the program builds it. File and Help are menus 0 and 1.
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' Built the same way as AwIni's file name, so it names the very file the forms read and write.
    ''' </summary>
    Public Shared ReadOnly IniFile As String = Path.ChangeExtension(Application.ExecutablePath, ".ini")

    Public Sub New()
        ' xUnit makes a new instance for each test, so every test starts with no stored settings;
        ' File.Delete does nothing when the file is absent.
        File.Delete(IniFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied first, because closing a form removes it from that collection while
        ' the loop runs.
        For Each form As Form In New ArrayList(Application.OpenForms)
            form.Close()
        Next
        ' Deleted only after the forms close, since closing the main window saves settings to it,
        ' as FileExitClosesWindow checks.
        File.Delete(IniFile)
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Searches nested containers too; an unknown name fails on index 0 rather than giving
        ' Nothing.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function ShowMain() As FormMain
        Dim form As New FormMain
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Runs the program's entry point; once the main window is idle it is read and closed.
    <Fact>
    Public Sub StartOpensMainWindow()
        Dim shown As Form = Nothing
        ' The entry point blocks in its message loop; closing the only open form on the first Idle
        ' ends that loop, so Invoke returns.
        Dim onIdle As EventHandler = Sub(s, e)
                                         shown = Application.OpenForms(0)
                                         shown.Close()
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            GetType(FormMain).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Finally
            ' Removed in Finally, so a failure cannot leave the handler firing in later tests.
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.IsType(Of FormMain)(shown)
        Assert.Equal("Text Adjuster", shown.Text)
    End Sub

    <Fact>
    Public Sub ConvertAdjustsInputIntoOutput()
        Dim form As FormMain = ShowMain()
        Find(Of RichTextBox)(form, "richInput").Text = "one two three" & vbLf & "four five"
        Find(Of NumericUpDown)(form, "numericLineLen").Value = 8
        Find(Of Button)(form, "buttonExecute").PerformClick()
        ' With length 8, the last space at or before index 8 in "one two three" is at 7, giving
        ' "one two" and "three"; "four five" breaks at its space at 4; breaks come out as LF.
        Assert.Equal("one two" & vbLf & "three" & vbLf & "four" & vbLf & "five", Find(Of RichTextBox)(form, "richOutput").Text)

        Find(Of CheckBox)(form, "checkWordWrap").Checked = False
        Find(Of CheckBox)(form, "checkDeleteNLChar").Checked = True
        Find(Of Button)(form, "buttonExecute").PerformClick()
        ' The lines are joined with nothing between them into "one two threefour five", then cut
        ' every 8 characters with no space sought, so "one two " keeps its trailing space.
        Assert.Equal("one two " & vbLf & "threefou" & vbLf & "r five", Find(Of RichTextBox)(form, "richOutput").Text)
    End Sub

    <Fact>
    Public Sub SelectionShowsInformation()
        Dim form As FormMain = ShowMain()
        Dim rich As RichTextBox = Find(Of RichTextBox)(form, "richInput")
        rich.Text = "abc def"
        rich.SelectAll()
        ' Seven ASCII characters, so both counts are 7.
        Assert.Equal("Characters = 7,  Bytes = 7", Find(Of Label)(form, "labelInfoDisplay").Text)
        rich.Select(0, 0)
        Assert.Equal("", Find(Of Label)(form, "labelInfoDisplay").Text)

        ' Leaving the box clears the counts too.
        rich.Focus()
        rich.SelectAll()
        ' Focus moves to the output box while the input box still has all its text selected.
        Find(Of RichTextBox)(form, "richOutput").Focus()
        Assert.Equal("", Find(Of Label)(form, "labelInfoDisplay").Text)
    End Sub

    <Fact>
    Public Sub FileExitClosesWindow()
        Dim form As FormMain = ShowMain()
        MenuItem(form, 0, 0).PerformClick()
        Assert.False(form.Visible)
        ' The constructor deleted the file, so its presence shows that closing through the menu
        ' saved the settings.
        Assert.True(File.Exists(IniFile))
    End Sub

    <Fact>
    Public Sub SettingsAreRestoredAfterClose()
        Dim form As FormMain = ShowMain()
        Find(Of NumericUpDown)(form, "numericLineLen").Value = 12
        Find(Of CheckBox)(form, "checkWordWrap").Checked = False
        Find(Of CheckBox)(form, "checkDeleteNLChar").Checked = True
        ' The splitter's control name and property differ between parts, so they are reached by
        ' name through CallByName with the constants from Part.
        CallByName(form.Controls.Find(SplitName, True)(0), SplitProperty, CallType.Let, 150)
        form.Location = New System.Drawing.Point(30, 40)
        form.Close()

        form = ShowMain()
        Assert.Equal(12D, Find(Of NumericUpDown)(form, "numericLineLen").Value)
        Assert.False(Find(Of CheckBox)(form, "checkWordWrap").Checked)
        Assert.True(Find(Of CheckBox)(form, "checkDeleteNLChar").Checked)
        Assert.Equal(150, CallByName(form.Controls.Find(SplitName, True)(0), SplitProperty, CallType.Get))
        Assert.Equal(New System.Drawing.Point(30, 40), form.Location)
    End Sub

    ' Under Mono no file can be opened, so Readme shows its message box (Mono draws the text
    ' itself) and the web site item stays silent.
    <Fact>
    Public Sub HelpReadmeAndWebsite()
        Dim form As FormMain = ShowMain()
        Dim shown As String = ""
        Dim onIdle As EventHandler = Sub(s, e)
                                         For Each dlg As Form In New ArrayList(Application.OpenForms)
                                             ' The main window stays open; every other form is
                                             ' recorded as its title and each control's text, each
                                             ' followed by "|", and then closed.
                                             If dlg IsNot form Then
                                                 shown &= dlg.Text & "|"
                                                 For Each ctl As Control In dlg.Controls
                                                     shown &= ctl.Text & "|"
                                                 Next
                                                 dlg.Close()
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            MenuItem(form, 1, 1).PerformClick()
            Application.DoEvents()
            Assert.Equal("", shown)
            MenuItem(form, 1, 0).PerformClick()
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        ' Only the title and the OK button appear, since the message text adds no control.
        Assert.Equal("Confirmation|OK|", shown)
        ' CodeBase is a URI, so LocalPath turns it into a file path before the folder is taken.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(New Uri(GetType(FormMain).Assembly.CodeBase).LocalPath), "Readme_En.txt")))
    End Sub

    ' The dialog is modal, so it is read and closed from the Idle event of its own loop.
    <Fact>
    Public Sub HelpAboutShowsDialogOverMainWindow()
        Dim form As FormMain = ShowMain()
        Dim dlg As FormDlgAbout = Nothing
        Dim texts As String = ""
        Dim onIdle As EventHandler = Sub(s, e)
                                         dlg = Application.OpenForms.OfType(Of FormDlgAbout)().FirstOrDefault()
                                         ' Idle fires many times: Nothing means the dialog is not
                                         ' open yet, and non-empty texts means it was already read
                                         ' and is closing.
                                         If dlg Is Nothing OrElse texts <> "" Then Return
                                         For Each ctl As Control In dlg.Controls
                                             texts &= ctl.Text & vbLf
                                         Next
                                         Assert.Same(form, dlg.Owner)
                                         Assert.True(dlg.Modal)
                                         dlg.AcceptButton.PerformClick()
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            ' Returns only after the modal dialog has been closed from the Idle handler.
            MenuItem(form, 1, 2).PerformClick()
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.Contains("Text Adjuster", texts)
        Assert.Contains(GetType(FormMain).Assembly.GetName().Version.ToString, texts)
        Assert.False(dlg.Visible)
    End Sub

End Class
