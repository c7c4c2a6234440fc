' Partial persistent XPO settings object, derived from XpoEcoSun, holding database-wide options
' for SSCC numbering, number formats, stock issue and ordering rules, and numbered price slots.
' Most members are plain stored properties whose DevExpress attributes supply the caption and
' localized help text. NastavGlobalFormat pushes the price-rounding and quantity-decimal settings
' into oAplikaciaData as display masks, so it must run again after those values change. The
' decision methods resolve a rule in a fixed order: a null card or the
' PovolVydajDoMinusuBezOhladuNaNastavenia flag allows at once, then the card's own choice applies,
' then the warehouse's, and finally the user-level or global value on this object.
' SsccPosledneCislo is read on each access from the tSsccRad row in the same unit of work rather
' than stored here.
Imports System.ComponentModel
Imports DevExpress.Printing.Native
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

'********************************************************************************************************
Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' Firemný prefix GS1 (GS1 Company Prefix) na generovanie SSCC.
    ''' </summary>
    <Size(12)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SsccGs1Prefix", "GS1 firemný prefix pre SSCC")> _
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "OpisSsccGs1Prefix", "EcoSunDataRes", "Firemný prefix GS1 tvorí 4 až 12 číslic (0–9); úvodné nuly sa zachovávajú. Prázdny údaj znamená nenastavený prefix. Nepoužívajte GTIN ani GLN. Číslovanie SSCC je spoločné pre všetky účtovné roky tejto databázy. Použite vlastný pridelený prefix GS1. Prvé číslo musí byť z rozsahu vyhradeného EcoSunu, ak rovnaký prefix používa iný systém. Čítač sa nenuluje; obnova starej databázy vyžaduje zosúladenie s už vydanými kódmi.")> _
    Public Property SsccGs1Prefix As String

    ''' <summary>
    ''' Prvé poradové číslo SSCC. Číslovanie je spoločné pre všetky účtovné roky tejto databázy; použite vlastný pridelený prefix GS1.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SsccPrveCislo", "Prvé poradové číslo SSCC")> _
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "OpisSsccPrveCislo", "EcoSunDataRes", "Číslovanie SSCC je spoločné pre všetky účtovné roky tejto databázy. Použite vlastný pridelený prefix GS1. Prvé číslo musí byť z rozsahu vyhradeného EcoSunu, ak rovnaký prefix používa iný systém. Čítač sa nenuluje; obnova starej databázy vyžaduje zosúladenie s už vydanými kódmi.")> _
    Public Property SsccPrveCislo As Int64

    ''' <summary>
    ''' Posledné pridelené číslo SSCC. Čítač sa nenuluje a pri obnove starej databázy treba rozsah zosúladiť s už vydanými kódmi.
    ''' </summary>
    <NonPersistent> _
    <[ReadOnly](True)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SsccPosledneCislo", "Posledné pridelené číslo SSCC")> _
    Public ReadOnly Property SsccPosledneCislo As Int64
        Get
            ' GetObjectByKey loads the tSsccRad row addressed by tSsccRad.Kluc through this
            ' object's Uow, so each read reflects that session's copy of the counter; nothing is
            ' kept in this settings row, which is why the property is NonPersistent and read-only.
            Dim oRad As tSsccRad = Me.Uow.GetObjectByKey(Of tSsccRad)(tSsccRad.Kluc)
            ' With no counter row yet, 0 is reported, so a database that never issued an SSCC
            ' looks the same as one whose last number was 0.
            If oRad Is Nothing Then Return 0
            Return oRad.PosledneCislo
        End Get
    End Property

    '********************************************************************************************************
    Public Sub NastavGlobalFormat()
        ' Sale and purchase price masks come from DataSpolFun.NastavFormatCenyDajMasku, given the
        ' rounding setting of each price type and the base format letter n; the two calls differ
        ' only in target field and rounding source.
        Me.oAplikaciaData.NastavGlobalFormat(eFormatField.CenaPredaj, DataSpolFun.NastavFormatCenyDajMasku(Me.ZaokruhleniePredajnychCien, "n"))
        Me.oAplikaciaData.NastavGlobalFormat(eFormatField.CenaNakup, DataSpolFun.NastavFormatCenyDajMasku(Me.ZaokruhlenieNakupnychCien, "n"))
        ' The quantity mask is built directly as a .NET numeric format string: with
        ' DesatinneMiestaPriMnozstve = 3 it becomes n3, so 1234.5 is shown with three decimals and
        ' group separators of the current culture.
        Me.oAplikaciaData.NastavGlobalFormat(eFormatField.Mnozstvo, "n" & Me.DesatinneMiestaPriMnozstve.ToString)
    End Sub

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AzSynchronizovatSkladovePozicie", "Synchronizácia skladových pozícií")> _
    <Description("AZ: Pri uložení zmenenej hlavnej pozície sa rovnakému tovaru vo vybraných skladoch priradí tá istá pozícia (rovnaké OID). Prenáša sa aj vymazanie. Údaj Sklad na pozícii sa nekontroluje ani nemení. Druhá pozícia sa nemení.")> _
    Public Property AzSynchronizovatSkladovePozicie As Boolean

    ''' <summary>
    ''' Size(-1) lets XPO map this column with unlimited length, so a long list of selected
    ''' warehouses is not cut off; the value is free text here and nothing in this class parses or
    ''' validates it.
    ''' </summary>
    <Size(-1)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AzSkladySynchronizaciePozicii", "Sklady pre synchronizáciu pozícií")> _
    <Description("Vyberte aspoň dva sklady. Synchronizácia prebieha obojsmerne medzi existujúcimi skladovými kartami toho istého katalógového tovaru. Všetky používajú tú istú skladovú pozíciu; nové pozície ani chýbajúce karty sa nevytvárajú.")> _
    Public Property AzSkladySynchronizaciePozicii As String

    ''' <summary>
    ''' Ak je toto pole vyplnené, tak sa pre faktúry vystavené po ich uložení vygeneruje PDF súbor do tohto adresára
    ''' </summary>
    <Size(250)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CestaPreGenerovaniePDF", "Cesta pre generovanie PDF súborov")> _
      <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalCestaPreGenerovaniePDF", "EcoSunDataRes", "Cesta (priečinok) pre automatické ukladanie tlačových výstupov dokladov do PDF. NEVYPLNENÝ údaj znamená, že funkcia je vypnutá. Funkcia je zatiaľ aktívna len v tabuľke faktúr vystavených. Pri oprave faktúry sa súbor vygeneruje znovu. Pri prečíslovaní sa pôvodný dokument vymaže.")> _
             Public Property CestaPreGenerovaniePDF As String

    ''' <summary>
    ''' Stored as text of up to 250 characters; nothing in this class reads or checks it.
    ''' </summary>
    <Size(250)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AnalytickyUcetPreExport", "Analytický účet pre export")> _
      <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAnalytickyUcetPreExport", "EcoSunDataRes", "Analytický účet pre export do KROSu")> _
             Public Property AnalytickyUcetPreExport As String

    ''' <summary>
    ''' Cesta pre HTML editor aplikovaný v panely obrázkov
    ''' </summary>
    <Size(250)> _
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CestaPreEditorHTML", "Cesta pre editor HTML súborov")> _
      <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalCestaPreEditorHTML", "EcoSunDataRes", "Úplná cesta (ku EXE) pre externý HTML editor použitý v paneli obrázkov.")> _
             Public Property CestaPreEditorHTML As String

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TlacitSarzeVoVedlMJ", "Tlačiť šarže vo vedľajšej MJ")> _
      <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTlacitSarzeVoVedlMJ", "EcoSunDataRes", "Ak je položka vydaná vo vedľajšej MJ, budú sa tlačiť aj šarže vo vedľajšej MJ, inak sa budú tlačiť v základnej MJ.")> _
             Public Property TlacitSarzeVoVedlMJ As Boolean

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZapozickyOtacatZnamienko", "Pri vrátení zápožičky otáčať znamienko množstva")> _
       <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZapozickyOtacatZnamienko", "EcoSunDataRes", "Pri vrátení zápožičky (typ dokladu 255) sa automaticky otočí znamienko množstva - t.j. pri zadaní kladného čísla sa automaticky zmení na záporné a naopak.")> _
             Public Property ZapozickyOtacatZnamienko As Boolean

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "UmoznitZmenitMnozstvo", "Umožniť meniť množstvo a cenu na komponentoch sady na doklade")> _
 <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalUmoznitZmenitMnozstvo", "EcoSunDataRes", "Umožniť meniť množstvo a cenu na komponentoch sady na doklade.")> _
           Public Property UmoznitZmenitMnozstvo As Boolean

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PoZruseniNeponukatTOZlavu", "Po zrušení TO zľavy ju pri oprave položky neponúkať")> _
         <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPoZruseniNeponukatTOZlavu", "EcoSunDataRes", "Po zrušení tovarovo-odberateľskej zľavy ju pri oprave príslušnej položky ďalej neponúkať.")> _
           Public Property PoZruseniNeponukatTOZlavu As Boolean

    ''' <summary>
    ''' Plain persistent decimal with no DXDisplayName or description attribute; nothing in this
    ''' class reads it.
    ''' </summary>
    Public Property ZalohaPDF As Decimal
    ''' <summary>
    ''' Read here only by NastavGlobalFormat, so changing it affects displayed quantities only after
    ''' that method runs again; it is concatenated into the mask unchecked, so it is expected to be
    ''' a non-negative digit count.
    ''' </summary>
    Public Property DesatinneMiestaPriMnozstve As Integer
    ''' <summary>
    ''' Global fallback used by MozemPovolitZaporNaSklade only when both the card and its warehouse
    ''' defer to the global level and VydajNadDispOkamStavUziv is off.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitZaporNaSklade", "Povoliť zápor")> _
    Public Property PovolitZaporNaSklade As Boolean

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "DpdSluzba", "Dpd služba")> _
        Public Property DpdSluzba As eDpdSluzba

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "DpdProdukt", "Dpd produkt")> _
       Public Property DpdProdukt As eDpdProduct

    ''' <summary>
    ''' Answers whether stock on the given card may go negative. Worked case: card set to
    ''' PodlaGlobalnehoParametra, its warehouse set to PodlaGlobalnehoNastavenia,
    ''' VydajNadDispOkamStavUziv False and this object's PovolitZaporNaSklade True gives True;
    ''' giving the warehouse any explicit value other than Povolené would give False whatever the
    ''' global flag says.
    ''' </summary>
    Public Function MozemPovolitZaporNaSklade(ByVal karta As tKarta) As Boolean

        ' A missing card is treated as permissive, so callers without a card are not blocked here.
        If karta Is Nothing Then Return True

        ' This flag wins over every card, warehouse and user setting checked below.
        If Me.PovolVydajDoMinusuBezOhladuNaNastavenia Then Return True

        Select Case karta.PovolitZaporNaKarte
            Case ePovolitZaporNaKarte.PodlaGlobalnehoParametra

                Dim objSklad As tSklad = karta?.Sklad
                ' A warehouse with its own explicit setting overrides the global level; any
                ' explicit value other than Povolené denies.
                If objSklad IsNot Nothing AndAlso objSklad.PovolitZaporNaSklade <> eSkladPovolit.PodlaGlobalnehoNastavenia Then
                    Return objSklad.PovolitZaporNaSklade = eSkladPovolit.Povolené
                Else

                    ' With VydajNadDispOkamStavUziv set, the decision moves from this object to
                    ' the current user's settings reached through the unit of work.
                    If Me.VydajNadDispOkamStavUziv Then
                        ' If the application data, its settings or the user object is Nothing, the
                        ' chain yields Nothing and If falls back to False, so a missing user
                        ' denies, unlike a missing card.
                        Return If(Me.Uow.AplikaciaDataEcoSun?.Nastavenia?.UzivatelOasis?.PovolitZaporNaSklade, False)
                    Else
                        ' Final fallback is the database-wide flag stored on this object.
                        Return Me.PovolitZaporNaSklade
                    End If
                End If

            Case ePovolitZaporNaKarte.Povolit
                Return True
            Case ePovolitZaporNaKarte.Nepovolit
                Return False
            Case Else
                ' Any card value outside the three named cases allows, matching the null-card
                ' behaviour.
                Return True
        End Select

    End Function

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObjDoOkamzitehoStavu", "Objednávka len do ok.stavu")> _
        Public Property ObjDoOkamzitehoStavu As Boolean
    ''' <summary>
    ''' Resolves the order-limit rule for one warehouse: an explicit warehouse value wins, Áno
    ''' meaning True and any other explicit value False; a null warehouse or one set to
    ''' PodlaGlobalnehoNastavenia falls back to ObjDoOkamzitehoStavu. Example: warehouse Áno with
    ''' the global flag False returns True.
    ''' </summary>
    Public Function ObjDoOkamzitehoStavu2(ByVal sklad As tSklad) As Boolean
        If sklad IsNot Nothing AndAlso sklad.ObjDoOkamzitehoStavu <> eSkladAnoNie.PodlaGlobalnehoNastavenia Then
            Return sklad.ObjDoOkamzitehoStavu = eSkladAnoNie.Áno
        Else
            Return Me.ObjDoOkamzitehoStavu
        End If
    End Function

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitVydatNadDispStav", "Povoliť vydať nad disp.stav")> _
       Public Property PovolitVydatNadDispStav As Boolean
    ''' <summary>
    ''' Same resolution order as MozemPovolitZaporNaSklade, but reading
    ''' PovolitZapornyDispoStavNaKarte on the card and PovolitVydatNadDispStav on the warehouse, the
    ''' user and this object; the card field uses the same ePovolitZaporNaKarte enum, so the cases
    ''' line up one to one and the two methods need changing together.
    ''' </summary>
    Public Function PovolitVydatNadDispStav2(ByVal karta As tKarta) As Boolean
        If karta Is Nothing Then Return True

        If Me.PovolVydajDoMinusuBezOhladuNaNastavenia Then Return True

        Select Case karta.PovolitZapornyDispoStavNaKarte
            Case ePovolitZaporNaKarte.PodlaGlobalnehoParametra

                ' The card is already known to be non-null here, so Sklad is read directly.
                Dim objSklad As tSklad = karta.Sklad
                If objSklad IsNot Nothing AndAlso objSklad.PovolitVydatNadDispStav <> eSkladPovolit.PodlaGlobalnehoNastavenia Then
                    Return objSklad.PovolitVydatNadDispStav = eSkladPovolit.Povolené
                Else
                    If Me.VydajNadDispOkamStavUziv Then
                        ' As in the negative-stock check, a missing application data, settings or
                        ' user object makes this return False.
                        Return If(Me.Uow.AplikaciaDataEcoSun?.Nastavenia?.UzivatelOasis?.PovolitVydatNadDispStav, False)
                    Else
                        Return Me.PovolitVydatNadDispStav
                    End If
                End If

            Case ePovolitZaporNaKarte.Povolit
                Return True
            Case ePovolitZaporNaKarte.Nepovolit
                Return False
            Case Else
                Return True
        End Select

    End Function
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitAutomatPrecenIC", "EcoSunDataRes", "Povoliť automatické precenenie položiek v individuálnych cenníkoch podľa zmeny ceny v určenej cenovej hladine")> _
         <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitAutomatPrecenIC", "Povoliť automatické precenenie v individuálnych cenníkoch")> _
           Public Property PovolitAutomatPrecenIC As Boolean

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrepocetPredajCenyPodlaKurzu", "EcoSunDataRes", "V tabuľke predajných cien na karte sa pri prepočte ceny v cudzej mene vypočítajú podľa aktuálneho kurzu. V tomto prípade je prirážka tejto ceny takisto prepočítaná kurzom.")> _
         <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrepocetPredajCenyPodlaKurzu", "Prepočet predajnej ceny v cudzej mene podľa aktuálneho kurzu")> _
              Public Property PrepocetPredajCenyPodlaKurzu As Boolean

    ''' <summary>
    ''' Constant True with no stored value behind it, so no card, warehouse or user setting can
    ''' restrict ordering through this property, unlike ObjDoOkamzitehoStavu2, which consults the
    ''' warehouse and global settings.
    ''' </summary>
    Public ReadOnly Property PovolitObjednatNadOkamStav As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Likewise constant True; no card, warehouse or user setting affects it.
    ''' </summary>
    Public ReadOnly Property PovolitObjednatNadDispStav As Boolean
        Get
            Return True
        End Get
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MetodaOcenovania", "Metóda oceňovania")> _
    Public Property MetodaOcenovania As eMetodaOcenovania

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VydavatZaCenu", "Vydávať za cenu")> _
      Public Property VydavatZaCenu As eAkaCenaTyp

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZapozicneDenZaCenu", "Zápožičné za deň")> _
      Public Property ZapozicneDenZaCenu As eAkaCenaTyp

    ''' <summary>
    ''' CharakterCeny, PrirazkaCeny and MenaCeny each come as eight properties numbered 1 to 8, so
    ''' adding a slot means adding a property to every series.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny1", "Charakter ceny 1")> _
   Public Property CharakterCeny1 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny2", "Charakter ceny 2")> _
   Public Property CharakterCeny2 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny3", "Charakter ceny 3")> _
   Public Property CharakterCeny3 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny4", "Charakter ceny 4")> _
   Public Property CharakterCeny4 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny5", "Charakter ceny 5")> _
   Public Property CharakterCeny5 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny6", "Charakter ceny 6")> _
   Public Property CharakterCeny6 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny7", "Charakter ceny 7")> _
   Public Property CharakterCeny7 As eCharakterCeny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CharakterCeny8", "Charakter ceny 8")> _
   Public Property CharakterCeny8 As eCharakterCeny

    '********************************************************************************************************
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny1", "Prirážka ceny 1")> _
    Public Property PrirazkaCeny1 As eCenoveHladiny
    ''' <summary>
    ''' The PrirazkaCeny series is typed as the eCenoveHladiny enum, so each slot stores one of that
    ''' enum's values rather than a numeric markup amount.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny2", "Prirážka ceny 2")> _
    Public Property PrirazkaCeny2 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny3", "Prirážka ceny 3")> _
    Public Property PrirazkaCeny3 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny4", "Prirážka ceny 4")> _
    Public Property PrirazkaCeny4 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny5", "Prirážka ceny 5")> _
    Public Property PrirazkaCeny5 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny6", "Prirážka ceny 6")> _
    Public Property PrirazkaCeny6 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny7", "Prirážka ceny 7")> _
    Public Property PrirazkaCeny7 As eCenoveHladiny
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrirazkaCeny8", "Prirážka ceny 8")> _
    Public Property PrirazkaCeny8 As eCenoveHladiny


    ''' <summary>
    ''' Mena ceny 1
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny1", "Mena ceny 1")> _
    <Nekopirovat> _
    Public Property MenaCeny1 As tMena
    ''' <summary>
    ''' Mena ceny 2
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny2", "Mena ceny 2")> _
    <Nekopirovat> _
    Public Property MenaCeny2 As tMena
    ''' <summary>
    ''' Mena ceny 3
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny3", "Mena ceny 3")> _
    <Nekopirovat> _
    Public Property MenaCeny3 As tMena
    ''' <summary>
    ''' Mena ceny 4
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny4", "Mena ceny 4")> _
    <Nekopirovat> _
    Public Property MenaCeny4 As tMena
    ''' <summary>
    ''' Mena ceny 5
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny5", "Mena ceny 5")> _
    <Nekopirovat> _
    Public Property MenaCeny5 As tMena
    ''' <summary>
    ''' Mena ceny 6
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny6", "Mena ceny 6")> _
    <Nekopirovat> _
    Public Property MenaCeny6 As tMena
    ''' <summary>
    ''' Mena ceny 7
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny7", "Mena ceny 7")> _
    <Nekopirovat> _
    Public Property MenaCeny7 As tMena
    ''' <summary>
    ''' Mena ceny 8
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MenaCeny8", "Mena ceny 8")> _
    <Nekopirovat> _
    Public Property MenaCeny8 As tMena


    '********************************************************************************************************

End Class
'********************************************************************************************************
