Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' Interface, zastrešujúci objekty, ktoré pracujú s DPH , skladovei poziky atpod.
''' </summary>
''' <remarks></remarks>
Public Interface iPolDPH

    ''' <summary>
    ''' Pri dobropise môžeme zadať "Z" , pri faktúre bude tento stĺpec vyplnený textom "Zápožička"
    ''' </summary>
    ''' <remarks></remarks>
    Property Zapozicka As Boolean

    ''' <summary>
    ''' Polozky dopravy na ICO vozidla ... tuzemske samozdanenie
    ''' </summary>
    ''' <remarks></remarks>
    Property TuzSamozdanennie As Boolean

    ''' <summary>
    ''' Doklad v saldokontne nakup zalohova ... ktory eviduje zaloho do FENREVEL
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property DokladFenrevel As tDoklad

    ''' <summary>
    ''' Supply type and rate are set independently; this contract does not check that they
    ''' match.
    ''' </summary>
    Property DphPlnenie As tDphPlnenie

    Property DphSadzba As tDphSadzba

    Property BezKrateniaZakladu As Boolean

    Property Koeficient As Boolean

    ''' <summary>
    ''' Piatok - 31.10..2014  ... povodná faktúra pre deň menovite uvedený vo vstupnej polozke poziky
    ''' </summary>
    ''' <remarks></remarks>
    Property CisloPovodnejFA As String

    ''' <summary>
    ''' Počet výdajových mj
    ''' </summary>
    ''' <remarks></remarks>
    Property Vydaj_mj As Decimal

    ''' <summary>
    ''' Unit for Vydaj_mj and for the per-unit prices below.
    ''' </summary>
    Property MJ As tMJ

    ''' <summary>
    ''' cena za 1 MJ bez dph
    ''' </summary>
    ''' <remarks></remarks>
    Property CenaBezDph() As Decimal

    ''' <summary>
    ''' cena za 1 MJ s DPH
    ''' </summary>
    ''' <remarks></remarks>
    Property CenaDph() As Decimal

    ''' <summary>
    ''' Cudzia mena cena za 1 MJ bez DPH
    ''' </summary>
    ''' <remarks></remarks>
    Property CmCenaBezDph() As Decimal

    ''' <summary>
    ''' Foreign-currency price per unit with VAT, the counterpart of CenaDph. The with-VAT and
    ''' without-VAT prices are separately writable, and nothing here derives one from the other.
    ''' </summary>
    Property CmCenaDph() As Decimal

    ''' <summary>
    ''' Karta evidovaneho materialu
    ''' </summary>
    ''' <remarks></remarks>
    Property SkladKarta As tKarta

    ''' <summary>
    ''' ukladá kód eviedovaného tovary/služby obstarávaj z UPV/CN
    ''' </summary>
    ''' <remarks></remarks>
    Property Katalog As tKatalog

    ''' <summary>
    ''' Odpočet DPH, napr. 50% ako "Pomerný odpočet DPH"
    ''' </summary>
    ''' <remarks></remarks>
    Property PomernyOdpocet() As Decimal

    ''' <summary>
    ''' Zaklad dane po krateni pomerneho odpoctu DPH
    ''' </summary>
    ''' <remarks></remarks>
    Property PomernyOdpocetZaklad() As Decimal

    ''' <summary>
    ''' Organizácia, ku ktorej sa viaže zásoba
    ''' </summary>
    ''' <remarks></remarks>
    Property Organizacia As tOrganizacia

    ''' <summary>
    ''' Datum danoveho plnenia, podla v ktorom je vytvorena polozka pre konkrety doklad
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property DatumDanPln() As Date

    ''' <summary>
    ''' Či bola polozka vyradena (t.j. prestala plniť svoju funkciu na zaradeni , bola spotrebovaná na vlastné potreby atpod.) 
    ''' </summary>
    ''' <remarks></remarks>
    Property Vyradena() As Boolean

    Property CharakterPolozky As eCharakterPolozky

    ''' <summary>
    ''' The amount returned depends on the eDphVypocet mode passed in. DajCiastkuCmPreDPH gives
    ''' the same in the foreign currency.
    ''' </summary>
    Function DajCiastkuPreDPH(ByVal lDphVypocet As eDphVypocet) As Decimal

    Function DajCiastkuCmPreDPH(ByVal lDphVypocet As eDphVypocet) As Decimal

    ''' <summary>
    ''' Line totals, as opposed to the per-unit prices. Each Cm function is the foreign-currency
    ''' twin of the one above it.
    ''' </summary>
    Function CelkomPolBezDph() As Decimal

    Function CelkomPolDph() As Decimal

    Function CmCelkomPolBezDph() As Decimal

    Function CmCelkomPolDph() As Decimal

End Interface
