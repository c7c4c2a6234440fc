''' <summary>
''' Mail folder kind: sent 0, received 1, drafts 2.
''' </summary>
Public Enum eTypMail
    <System.ComponentModel.Description("Odoslané")>
    Odoslane = 0
    <System.ComponentModel.Description("Prijaté")>
    Prijate = 1
    <System.ComponentModel.Description("Koncepty")>
    Koncept = 2
End Enum
