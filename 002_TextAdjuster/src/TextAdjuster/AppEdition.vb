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
