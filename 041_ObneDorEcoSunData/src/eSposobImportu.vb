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
End Enum
