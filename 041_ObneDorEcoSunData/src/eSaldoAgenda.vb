Imports System.ComponentModel
Imports ObneDor.Fw.Data

''' <summary>
''' The sign encodes the side. Positive values are issued documents and receivables, and the
''' negative of the same number is the received counterpart, e.g. 1 and -1.
''' </summary>
Public Enum eSaldoAgenda
    Nešpecifikované = 0
    <Description("Faktúry vystavené")>
    FaktúryVystavené = 1
    <Description("Faktúry prijaté")>
    FaktúryPrijaté = -1
    <Description("Predfaktúry vystavené")>
    PredfaktúryVystavené = 2
    <Description("Predfaktúry prijaté")>
    PredfaktúryPrijaté = -2
    <Description("Preddavkové faktúry vystavené")>
    PreddavkovéFaktúryVystavené = 3
    <Description("Preddavkové faktúry prijaté")>
    PreddavkovéFaktúryPrijaté = -3
    ''' <summary>
    ''' The gap from 3 to 6 means the values do not run continuously.
    ''' </summary>
    <Description("Iné pohľadávky")>
    InéPohľadávky = 6
    <Description("Iné záväzky")>
    InéZaväzky = -6
    ' Added for 014 (EditSaldoManual's agenda list and its mapping to the item type); paired by sign as above.
    <Description("Pohľadávka")>
    Pohladavka = 7
    <Description("Dodávateľská")>
    Dodavatelka = -7
    <Description("VystDoZvazCesta")>
    VystDoZvazCesta = 8
    <Description("PrijmutaDoZvazCesta")>
    PrijmutaDoZvazCesta = -8
    <Description("Vydaná vystavená")>
    VydanaVystavena = 9
    <Description("Prijatá vystavená")>
    PrijataVystavena = -9
    <Description("Sociálna poisťovňa")>
    SocPoist = 10
    <Description("Osoat")>
    Osoat = -10
    ' r5e: agendas EditSaldoPredpis/EditSaldoUhrada/ZapisSaldoHelper name; same sign convention.
    <Description("Pohľadávky")>
    Pohladavky = 11
    <Description("Záväzky")>
    Zavazky = -11
    <Description("Odberatelia")>
    Odberatelia = 12
    <Description("Dodávatelia")>
    Dodavatelia = -12
    <Description("Daňové radenie")>
    DanoveRadenie = 13
    ' g012: agendas 012's journal-vs-saldo check names (uPanelGridDennik)
    <Description("Havarijné poistenie")>
    Havarijne_poistenie = 14
    <Description("eSrObma")>
    eSrObma = 15
    ' s17g002mb: the other version's agendas 002's bridge (MostikWinFenrevelDll.5 ShowDoklad) opens a balance's source document by; hidden, values of their own
    <System.ComponentModel.Browsable(False)> ODPFV = 20
    <System.ComponentModel.Browsable(False)> ODPFV_nevyr = 21
    <System.ComponentModel.Browsable(False)> PUFV = 22
    <System.ComponentModel.Browsable(False)> PUFV_nevyr = 23
    <System.ComponentModel.Browsable(False)> UHRP = 24
    <System.ComponentModel.Browsable(False)> FAVY = 25
    <System.ComponentModel.Browsable(False)> VRATKAVY = 26
    <System.ComponentModel.Browsable(False)> PUBA = 27
    <System.ComponentModel.Browsable(False)> IMPORT_FAKTURY = 28
    ' g012d: 012 TlacakPuSaldo's agendas (Minus = the other side, as FaktúryPrijaté is of FaktúryVystavené)
    Pokladna = 16
    PokladnaMinus = -16
    Banka = 17
    BankaMinus = -17
    MajetokNeskladoveho = 18
    MajetokNeskladovehoMinus = -18
    ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values (the shop's deposit ledger)
    <System.ComponentModel.Browsable(False)> FenrevelZalohyPredaj = 19
    ' s18d: the other version's agenda of the eKasa advance lists 002's RpFiskalPro books its receipts in
    <System.ComponentModel.Browsable(False)> eKasaZalohovyListOPF = 29
End Enum
