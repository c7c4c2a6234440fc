Imports System.ComponentModel


''' <summary>
''' Values are 10 and 20; 0 is unassigned, so an unset field names no member.
''' </summary>
Public Enum enumDruhOdmenovaniaDohody

    <Description("Mesačne odmeňovaný")>
    Mesačne_odmeňovaný = 10

    <Description("Hodinovo odmeňovaný")>
    Hodinovo_odmeňovaný = 20

    <System.ComponentModel.Browsable(False)> Mesacne = 21 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Hodinovo = 22
    <System.ComponentModel.Browsable(False)> Sadzba5xN = 23
    <System.ComponentModel.Browsable(False)> Sadzba5 = 24
End Enum
