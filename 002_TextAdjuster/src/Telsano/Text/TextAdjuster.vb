Option Explicit On
Option Strict On

Imports System

Namespace Telsano.Text
''' <summary>
''' Line-break styles for adjusted text; FormMain always passes LF, matching RichTextBox line
''' breaks.
''' </summary>
Public Enum NewLineCharType
    CR
    LF
    CRLF
End Enum
End Namespace


Namespace TextAdjuster
Public Structure AppEdition

    ' Constants
    Public Const LightEdition As String = "Light Edition"
    Public Const StandardEdition As String = "Standard Edition"
    Public Const ProfessionalEdition As String = "Professional Edition"

    ' A structure requires at least one instance member
    Private dummy As String

End Structure
End Namespace
