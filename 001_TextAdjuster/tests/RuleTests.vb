' The rules that Convert and Settings rest on.
Public Class RuleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' IniKeepsValuesBySectionAndKey writes the shared INI file, so it is removed after each
        ' test.
        File.Delete(FormMainTests.IniFile)
    End Sub

    ''' <summary>
    ''' In the third row no space lies at or before index 5, so "aaaaaaa" is cut hard after five
    ''' characters, and "aa bb", exactly 5 long, stays whole; in the fourth, two LFs in a row keep
    ''' an empty line.
    ''' </summary>
    <Theory>
    <InlineData("aaa bbb ccc", 5, True, False, "aaa|bbb|ccc")>
    <InlineData("aaa bbb ccc", 5, False, False, "aaa b|bb cc|c")>
    <InlineData("aaaaaaa bb", 5, True, False, "aaaaa|aa bb")>
    <InlineData("abc" & vbCrLf & "de" & vbCr & "f" & vbLf & vbLf & "gh", 3, True, False, "abc|de|f||gh")>
    <InlineData("ab" & vbCrLf & "cd" & vbCr & "ef" & vbLf & "gh", 3, False, True, "abc|def|gh")>
    <InlineData("", 3, True, True, "")>
    Public Sub AdjustedTextBreaksLines(ByVal text As String, ByVal lineLen As Integer, ByVal wordWrap As Boolean, _
                                       ByVal deleteNLChar As Boolean, ByVal expected As String)
        Dim oAdjust As New AwTextAdjust
        ' LF matches the "|" that expected turns into vbLf.
        oAdjust.NewLineChar = NewLineCharType.LF
        Assert.Equal(expected.Replace("|", vbLf), oAdjust.GetAdjustedText(text, lineLen, wordWrap, deleteNLChar))
    End Sub

    <Fact>
    Public Sub AdjustedTextUsesNewLineChar()
        Dim oAdjust As New AwTextAdjust
        ' Unset, NewLineChar is CR, the enum's first value.
        Assert.Equal("ab" & vbCr & "c" & vbCr & "d", oAdjust.GetAdjustedText("abc" & vbCrLf & "d", 2, False, False))
        oAdjust.NewLineChar = NewLineCharType.CRLF
        Assert.Equal("ab" & vbCrLf & "c" & vbCrLf & "d", oAdjust.GetAdjustedText("abc" & vbLf & "d", 2, False, False))
    End Sub

    <Fact>
    Public Sub IniKeepsValuesBySectionAndKey()
        File.Delete(FormMainTests.IniFile)
        Assert.Equal("none", New AwIni().GetValue("A", "Key", "none"))
        ' Each write uses a new AwIni, so values carry over only through the file; "Other" is
        ' inserted inside section A after Key, and the last write replaces Key's line.
        Call New AwIni().WriteValue("A", "Key", "1")
        Call New AwIni().WriteValue("B", "Key", "2")
        Call New AwIni().WriteValue("A", "Other", "3")
        Call New AwIni().WriteValue("A", "Key", "4")
        Dim oIni As New AwIni
        Assert.Equal("4", oIni.GetValue("A", "Key", "none"))
        Assert.Equal("2", oIni.GetValue("B", "Key", "none"))
        Assert.Equal("3", oIni.GetValue("A", "Other", "none"))
        Assert.Equal("none", oIni.GetValue("B", "Other", "none"))
    End Sub

End Class
