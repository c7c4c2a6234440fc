' Lists the agendas a workflow record can belong to. Every member has an explicit value, so
' declaration order carries no meaning and moving a line changes no number. Description holds the
' Slovak label and DescriptionEN the English one, and some members carry only one of them or
' neither. All values are distinct, so turning a value back into its name is never ambiguous.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eWfsAgenda
    <DescriptionEN("Documents")> Dokumenty = 0
    <DescriptionEN("Organizations")> Organizácie = 10
    <DescriptionEN("Service visits")> Výjazdy = 30
    <ComponentModel.Description("Dodávateľ potvrdená faktúra")>
    <DescriptionEN("Supplier - confirmed invoice")> Dodávateľ_potvrdená_faktúra = 40
    <ComponentModel.Description("Dodávateľ zamietnutá faktúra")>
    <DescriptionEN("Supplier - rejected invoice")> Dodávateľ_zamietnutá_faktúra = 50
    <DescriptionEN("Requests")> Žiadanky = 60
    <Description("Cenové dopyty")>
    <DescriptionEN("Price inquiries")> CenovéDopyty = 70
    <Description("Zmluvy dodávateľské")>
    <DescriptionEN("Supplier contracts")> ZmluvyDodávateľské = 80
    <Description("Faktúry došlé")>
    <DescriptionEN("Incoming invoices")> FaktúryDošlé = 100
    <Description("Objednávky vystavené")>
    <DescriptionEN("Issued orders")> ObjednávkyVystavené = 110
    <ComponentModel.Description("eFaktúry došlé")> <DescriptionEN("Incoming eInvoices")> eFaktúryDošlé = 120
    <Description("Faktúry vystavené")>
    <DescriptionEN("Issued invoices")> FaktúryVystavené = 200
    ''' <summary>
    ''' Declared after 200 but valued 90, so it falls between 80 and 100 numerically.
    ''' </summary>
    <Description("Zmluva - úhrada faktúry")>
    <DescriptionEN("Contract - invoice payment")> ZmluvaUhradaFaktura = 90
    ''' <summary>
    ''' 999 is above every labelled agenda. The members after it use 1000–1022, and none of those
    ''' repeats a value above.
    ''' </summary>
    <Description("Iná")>
    <DescriptionEN("Other")> iny = 999
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <Description("Doklady - faktúry")> DoklFaktura = 1010
    <Description("Doklady - objednávky")> DoklObjednavka = 1011
    <Description("Doklady - zmluvy")> DoklZmluva = 1012
    <Description("Cestný príkaz")> TypODCestnyPrikaz = 1013
    ' Names another version of the program uses (014 r5f callers).
    DevBug = 1000
    ''' <summary>
    ''' 1000–1003 sit below the 1010 group declared above them; the value, not its position, is what
    ''' compares.
    ''' </summary>
    BugTest = 1001
    Test = 1002
    ZazamnanieOSebe = 1003
    ' r5e: the agendas EditWfsSablonyMailov names
    <Description("Nevybraté")>
    <DescriptionEN("Not selected")> Nevybrate = 1020
    <Description("Bonus")>
    <DescriptionEN("Bonus")> BonusGrid = 1021
    <Description("Tabuľa")>
    <DescriptionEN("Board")> TabulaTyp = 1022
End Enum
