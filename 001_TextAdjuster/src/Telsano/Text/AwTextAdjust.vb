Namespace Telsano.Text
Public Class AwTextAdjust

    ''' <summary>
    ''' The line break that the adjusted text uses. Unset, it is CR.
    ''' </summary>
    Public Property NewLineChar As NewLineCharType

    ' ========================================================================================
    '  Breaks each line of text into lines of at most lineLen characters. With wordWrap a line
    '  is broken at the last space that fits, and that space is dropped; with deleteNLChar the
    '  line breaks of text are removed first. CRLF, CR and LF are all read as line breaks.
    ' ========================================================================================
    Public Function GetAdjustedText(ByVal text As String, ByVal lineLen As Integer, _
                                    ByVal wordWrap As Boolean, ByVal deleteNLChar As Boolean) As String
        Dim strNL As String = vbCr
        If NewLineChar = NewLineCharType.LF Then strNL = vbLf
        If NewLineChar = NewLineCharType.CRLF Then strNL = vbCrLf
        Dim lines() As String = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(vbLf.Chars(0))
        If deleteNLChar Then lines = New String() {String.Join("", lines)}

        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To lines.Length - 1
            If 0 < i Then sb.Append(strNL)
            Dim str As String = lines(i)
            Do While lineLen < str.Length
                Dim nCut As Integer = lineLen
                Dim nNext As Integer = lineLen
                If wordWrap Then
                    ' A space at index lineLen still lets the first lineLen characters fit.
                    Dim nSpace As Integer = str.LastIndexOf(" "c, lineLen)
                    If 0 <= nSpace Then
                        nCut = nSpace
                        nNext = nSpace + 1
                    End If
                End If
                sb.Append(str.Substring(0, nCut)).Append(strNL)
                str = str.Substring(nNext)
            Loop
            sb.Append(str)
        Next
        Return sb.ToString
    End Function

End Class
End Namespace
