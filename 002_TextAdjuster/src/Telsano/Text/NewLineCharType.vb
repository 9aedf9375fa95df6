' Names the line breaks that GetAdjustedText can put between adjusted lines.
Option Explicit On
Option Strict On

Imports System

Namespace Telsano.Text
Public Enum NewLineCharType
    ''' <summary>
    ''' As the first member it is zero, so an unset NewLineChar gives CR.
    ''' </summary>
    CR
    LF
    CRLF
End Enum
End Namespace
