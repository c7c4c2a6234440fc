Imports System.ComponentModel

''' <summary>
''' Nedefinovaný = 0 is the default of an unset field. The two Kuriér 123 accounts need distinct
''' values to be told apart.
''' </summary>
Public Enum ePrepravca
    <Description("Nedefinovaný")> Nedefinovaný = 0
    <Description("Kuriér 123 - konto 1")> Kurier123Konto1 = 1
    <Description("Kuriér 123 - konto 2")> Kurier123Konto2 = 2
    <Description("GLS")> GLS = 3
    <Description("UPS")> UPS = 4
    <Description("DPD")> DPD = 5
    <Description("SDS")> SDS = 6
    <Description("Packeta")> Packeta = 7
    <Description("Osobný odber")> OsobnyOdber = 8
    <Description("TopTrans")> TopTrans = 9
    <Description("Calririo")> Calririo = 10
    ' s16g002u: the other data version's carriers 002's GridKontrolaVE names (Slovak Post: not orderable there; print to the web invoice)
    <Browsable(False), Description("Slovenská pošta")> Slovenska_posta = 11
    <Browsable(False), Description("Tlač do webovej faktúry")> tlacDoWebovejFaktury = 12
End Enum
