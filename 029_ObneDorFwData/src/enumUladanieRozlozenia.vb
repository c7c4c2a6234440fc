''' <summary>
''' Ukladať is 0, so an unset field saves without asking.
''' </summary>
Public Enum enumUladanieRozlozenia
    <System.ComponentModel.Description("Ukladať automaticky")>
    <DescriptionEN("Save automatically")>
    Ukladať = 0
    <System.ComponentModel.Description("Ukladať s otázkou")>
    <DescriptionEN("Save with asking")>
    Ukladať_s_otázkou = 1
    <DescriptionEN("Don't save")>
    Neukladať = 2

End Enum
