Imports System.IO

Namespace Telsano.Setting
Public Class AwIni

    ' The INI file stands beside the executable and takes its name.
    Private m_FileName As String = Path.ChangeExtension(Application.ExecutablePath, ".ini")

    ' ========================================================================================
    '  Returns the value of key in section, or defaultValue when it is not stored.
    ' ========================================================================================
    Public Function GetValue(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim nKey As Integer = FindKey(lines, section, key, 0)
        If nKey < 0 Then Return defaultValue
        Return lines(nKey).Substring(lines(nKey).IndexOf("="c) + 1)
    End Function

    ' ========================================================================================
    '  Stores value under key in section and writes the file at once. Other sections and keys
    '  stay as they are.
    ' ========================================================================================
    Public Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim nEnd As Integer
        Dim nKey As Integer = FindKey(lines, section, key, nEnd)
        If 0 <= nKey Then
            lines(nKey) = key & "=" & value
        ElseIf 0 <= nEnd Then
            lines.Insert(nEnd, key & "=" & value)
        Else
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        End If
        File.WriteAllLines(m_FileName, lines.ToArray())
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not File.Exists(m_FileName) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(m_FileName))
    End Function

    ' ========================================================================================
    '  Returns the index of the line that holds key in section, or -1. nEnd is set to the index
    '  just after the section's last key, or -1 when the section is not there.
    ' ========================================================================================
    Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, _
                             ByRef nEnd As Integer) As Integer
        nEnd = -1
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim str As String = lines(i).Trim()
            If str.StartsWith("[") Then
                inSection = String.Equals(str, "[" & section & "]", StringComparison.OrdinalIgnoreCase)
                If inSection Then nEnd = i + 1
            ElseIf inSection AndAlso 0 < str.IndexOf("="c) Then
                If String.Equals(str.Split("="c)(0).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
                nEnd = i + 1
            End If
        Next
        Return -1
    End Function

End Class
End Namespace
