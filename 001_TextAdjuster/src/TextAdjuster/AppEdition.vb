' Holds three edition display names as string constants, read through the structure name without
' an instance.
Namespace TextAdjuster
Public Structure AppEdition
    Private dummy As String
    Public Const LightEdition As String = "Light Edition"
    Public Const StandardEdition As String = "Standard Edition"
    Public Const ProfessionalEdition As String = "Professional Edition"
End Structure
End Namespace
