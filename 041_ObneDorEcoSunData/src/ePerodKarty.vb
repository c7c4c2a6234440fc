' Two credit-limit enumerations with Slovak and English descriptions. eKreditObmedzenie picks the
' action taken when a document is issued: none, refuse, warn, or cash-only.
' eKreditObmedzenieNevysporiadaneZalohy picks how an amount is weighed against the credit of
' unpaid invoices and delivery notes: ignored, added, used instead if higher, or deducted from
' overdue receivables.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eKreditObmedzenie
    <Description("Žiadna akcia")> <DescriptionEN("No action")> ZiadneObmedzenie = 0
    <Description("Nedovoliť vystaviť")> <DescriptionEN("Do not allow issuing")> NedovolVystavit = 1
    <Description("Upozorniť")> <DescriptionEN("Warn")> UpozorniPriVystaveni = 2
    <Description("Vystaviť len hotovostné")> <DescriptionEN("Issue cash-only documents")> VystavitLenHotovostne = 3
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <Browsable(False)> VOL = ZiadneObmedzenie
    <Browsable(False)> Nič = ZiadneObmedzenie
    <Browsable(False)> ZAKAZ = NedovolVystavit
    <Browsable(False)> ZakazatVydaj = NedovolVystavit
    <Browsable(False)> VAROVANIE = UpozorniPriVystaveni
    <Browsable(False)> Info = UpozorniPriVystaveni
    ''' <summary>
    ''' Values 10 to 13 are distinct members with Slovak descriptions but stay out of lists.
    ''' </summary>
    <Browsable(False)> <Description("Overenie")> OVERENIE = 10
    <Browsable(False)> <Description("Napevno vypnutý")> NapevnoVypnuty = 11
    <Browsable(False)> <Description("Obmedzenie čiastočné")> ObmedzenieCiastocne = 12
    <Browsable(False)> <Description("Koniec platnosti")> KoniecPlatnosti = 13
End Enum

Public Enum eKreditObmedzenieNevysporiadaneZalohy
    <Description("Neuvažovať")> <DescriptionEN("Ignore")> Neuvazovat = 0
    <Description("Pripočítať túto sumu ku kreditu neuhradených FV a DL")> <DescriptionEN("Add this amount to unpaid invoice/delivery note credit")> PripocitatKuKredituFVDL = 1
    <Description("Uvažovať túto sumu namiesto kreditu neuhradených FV a DL, ak je táto suma vyššia")> <DescriptionEN("Use this amount instead of unpaid invoice/delivery note credit if higher")> AkVyssieTakNamiestoKredituFVDL = 2
    <Description("Odpočítať túto sumu od pohľadávok po splatnosti")> <DescriptionEN("Deduct this amount from overdue receivables")> OdpocitatOdPohladavok = 3
End Enum
