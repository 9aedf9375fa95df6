' Lists three newline conventions: carriage return, line feed, and both together.
Namespace Telsano.Text
Public Enum NewLineCharType As Integer
    CR = 0
    LF = 1
    CRLF = 2
End Enum
End Namespace
