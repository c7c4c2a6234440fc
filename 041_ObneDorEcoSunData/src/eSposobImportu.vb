Imports System.ComponentModel

''' <summary>
''' The values are implicit. PridavatAAktualizovat = 0 is the default, so unset means both insert
''' and update.
''' </summary>
Public Enum eSposobImportu
    <Description("Pridávať nové záznamy a aktualizovať existujúce")>
    PridavatAAktualizovat
    <Description("Aktualizovať existujúce záznamy a nepridávať nové")>
    IbaAktualizovat
    <Description("Pridávať nové záznamy a neaktualizovať existujúce")>
    IbaPridavat
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <Browsable(False)> <Description("Pridávať nové záznamy")>
    Pridaj = 3
    <Browsable(False)> <Description("Nájsť počítadlo podľa ID")>
    NajdiPocitadloID = 4
    <System.ComponentModel.Browsable(False)> AktualizujPripoj = 5 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
End Enum
