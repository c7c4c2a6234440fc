' Defines two persisted entities for per-purchase stock tracking on a stock card: tKartaStavNakup
' keeps one purchase's opening, received, issued and reserved quantities, and tPolFsNakup records
' one movement that draws on or adds to such a purchase. A movement points to its purchase through
' Nakup, and the purchase lists its movements and reservations through server-side collections
' filtered on its Oid. Both classes call NakupySluzba.OverUlozenie first in OnSaving and
' OnDeleting, then check their own quantity and reference rules. Any failed rule throws
' ExceptionValidaciaCommit, which stops the commit.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Stav nákupu na skladovej karte
''' </summary>
<Aplikacia(eAplikaciaTyp.Ekonomika)>
<NazovTabulky("Stav nákupu na karte", "Stavy nákupov na kartách")>
Public Class tKartaStavNakup : Inherits XpoEcoSunRocna

    '-------------------------------------------------------------------------------------------------------------------
    ' Referencie
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Karta", "Skladová karta")>
    <Indexed("NakupOid", Unique:=True)>
    Public Property Karta As tKarta


    '-------------------------------------------------------------------------------------------------------------------
    ' Zdroj nákupu
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "NakupOid", "Identita nákupu")>
    <MemberDesignTimeVisibility(False)>
    Public Property NakupOid As Guid

    ''' <summary>
    ''' The Guid of the source receipt line is stored as a plain value rather than a reference, so
    ''' the purchase does not depend on that line being loaded. It is indexed so purchases can be
    ''' looked up by their source line.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "ZdrojPolFSOid", "Pôvodná príjmová položka")>
    <Indexed>
    <MemberDesignTimeVisibility(False)>
    Public Property ZdrojPolFSOid As Guid

    ''' <summary>
    ''' Stored with the source Guid because the source receipt may sit in a different year than this
    ''' record.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "ZdrojRok", "Rok pôvodného príjmu")>
    Public Property ZdrojRok As Integer

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "DruhPovodu", "Pôvod nákupu")>
    Public Property DruhPovodu As eDruhPovoduNakupu

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "DatumNakupu", "Dátum nákupu")>
    Public Property DatumNakupu As Date

    ''' <summary>
    ''' Kept separately from DatumNakupu, so a purchase can have one date for the purchase and a
    ''' later date from which it is available.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "DatumDostupnosti", "Dostupné od")>
    Public Property DatumDostupnosti As Date

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "ZdrojPopis", "Pôvodný príjem")>
    <Size(250)>
    Public Property ZdrojPopis As String

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Dodavatel", "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia


    '-------------------------------------------------------------------------------------------------------------------
    ' Základná hodnota nákupu
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "NakupnaCena_mj", "Nákupná cena s ON / MJ")>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietMarzu")>
    Public Property NakupnaCena_mj As Decimal

    ''' <summary>
    ''' May be negative only for the NepokrytyPociatocny origin. OnSaving rejects a negative opening
    ''' quantity for every other origin.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "PociatocnyStav_mj", "Počiatočný stav")>
    <FormatField(eFormatField.Mna)>
    Public Property PociatocnyStav_mj As Decimal


    '-------------------------------------------------------------------------------------------------------------------
    ' Dynamika
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Prijem_mj", "Príjem v roku")>
    <FormatField(eFormatField.Mna)>
    Public Property Prijem_mj As Decimal

    ''' <summary>
    ''' Prijem_mj and Vydaj_mj are in the card's unit and feed Stav_mj. Prijem and Vydaj below hold
    ''' the same flows in the document's unit and are not used in any calculation here.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Vydaj_mj", "Výdaj v roku")>
    <FormatField(eFormatField.Mna)>
    Public Property Vydaj_mj As Decimal

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Prijem", "Príjem v MJ dokladu")>
    <FormatField(eFormatField.Mna)>
    Public Property Prijem As Decimal

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Vydaj", "Výdaj v MJ dokladu")>
    <FormatField(eFormatField.Mna)>
    Public Property Vydaj As Decimal


    '-------------------------------------------------------------------------------------------------------------------
    ' Rezervácia
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Rezervovane_mj", "Rezervované")>
    <FormatField(eFormatField.Mna)>
    Public Property Rezervovane_mj As Decimal


    '-------------------------------------------------------------------------------------------------------------------
    ' Izolovaný zostatok ročného prestupu
    '-------------------------------------------------------------------------------------------------------------------

    <MemberDesignTimeVisibility(False)>
    Public Property PrenesenyZaklad_mj As Decimal

    ''' <summary>
    ''' PrenesenyZaklad_mj, PrenesenaZRoka and PrenesenaDoRoka are only stored here. No logic in
    ''' this class reads them.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Property PrenesenaZRoka As Integer

    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "PrenesenaDoRoka", "Prenesené do roka")>
    Public Property PrenesenaDoRoka As Integer


    '-------------------------------------------------------------------------------------------------------------------
    ' Vypočítané hodnoty
    '-------------------------------------------------------------------------------------------------------------------

    <PersistentAlias("PociatocnyStav_mj + Prijem_mj - Vydaj_mj")>
    <FormatField(eFormatField.Mna)>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Stav_mj", "Stav nákupu")>
    Public ReadOnly Property Stav_mj As Decimal
        Get
            ' The PersistentAlias above repeats this formula so XPO can filter and sort by it on
            ' the server. Both must stay identical. Example: opening 10, received 5, issued 3
            ' gives 12.
            Return PociatocnyStav_mj + Prijem_mj - Vydaj_mj
        End Get
    End Property

    ''' <summary>
    ''' Written out in full because an alias expression cannot refer to the non-persistent Stav_mj.
    ''' </summary>
    <PersistentAlias("PociatocnyStav_mj + Prijem_mj - Vydaj_mj - Rezervovane_mj")>
    <FormatField(eFormatField.Mna)>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Volne_mj", "Voľné množstvo")>
    Public ReadOnly Property Volne_mj As Decimal
        Get
            ' Continuing the example with 4 reserved: 12 - 4 = 8 free. For ordinary purchases,
            ' OnSaving rejects a negative result, so reservations cannot exceed the stock.
            Return Stav_mj - Rezervovane_mj
        End Get
    End Property


    '-------------------------------------------------------------------------------------------------------------------
    ' Kolekcie
    '-------------------------------------------------------------------------------------------------------------------

    <ServerCollectionTyp(GetType(tPolFsNakup))>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Pohyby", "Pohyby nákupu")>
    Public ReadOnly Property Pohyby As XPServerCollectionSourceSun
        Get
            ' Builds a new server-mode source on every read, filtered by this purchase's Oid
            ' passed as a query parameter. An unsaved purchase therefore shows only movements
            ' already linked to its Oid in the database.
            Return New XPServerCollectionSourceSun(Uow, GetType(tPolFsNakup), CriteriaOperator.Parse("Nakup.Oid = ?", Oid), False)
        End Get
    End Property

    <ServerCollectionTyp(GetType(tRezervaciaNakupu))>
    <DXDisplayName(GetType(tKartaStavNakup), "EcoSunDataRes", "Rezervacie", "Rezervácie nákupu")>
    Public ReadOnly Property Rezervacie As XPServerCollectionSourceSun
        Get
            ' Uses the same pattern as Pohyby, but over reservation records.
            Return New XPServerCollectionSourceSun(Uow, GetType(tRezervaciaNakupu), CriteriaOperator.Parse("Nakup.Oid = ?", Oid), False)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' If there is no card, the null-conditional yields Nothing, which & concatenates as
            ' empty text, so only " | " and the description remain.
            Return Karta?.KatalogCisloNazov & " | " & ZdrojPopis
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new Guid is assigned only to newly created objects. When XPO is materializing rows,
        ' IsObjectsLoading is true, so loaded objects keep their stored key.
        If Not session.IsObjectsLoading Then
            Oid = Guid.NewGuid()
        End If
    End Sub


    '-------------------------------------------------------------------------------------------------------------------
    Protected Overrides Sub OnSaving()
        ' The service check runs before the local rules, so it also applies to records that would
        ' fail them.
        NakupySluzba.OverUlozenie(Me)

        Dim jeNepokrytyPociatocny = (DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny)
        ' For ordinary purchases, the opening quantity and the free quantity must not be negative.
        ' For an uncovered opening deficit, the balance must be at most zero and nothing may be
        ' reserved. Example: a deficit with opening -5 and received 7 has a balance of 2 and is
        ' rejected. Received and issued quantities must be non-negative in both cases.
        Dim platnyNakup = Karta IsNot Nothing AndAlso NakupOid <> Guid.Empty AndAlso
                          (jeNepokrytyPociatocny OrElse
                           (PociatocnyStav_mj >= 0 AndAlso Volne_mj >= 0)) AndAlso
                          (Not jeNepokrytyPociatocny OrElse
                           (Stav_mj <= 0 AndAlso Rezervovane_mj = 0)) AndAlso
                          Prijem_mj >= 0 AndAlso Vydaj_mj >= 0
        ' The separate test on negative reservations matters for ordinary purchases, where
        ' Volne_mj >= 0 alone would still allow a negative reservation.
        If Not platnyNakup OrElse Rezervovane_mj < 0 Then
            Throw New ExceptionValidaciaCommit("Neplatné množstvá alebo identita nákupu.")
        End If

        MyBase.OnSaving()
    End Sub


    '-------------------------------------------------------------------------------------------------------------------
    Protected Overrides Sub OnDeleting()
        NakupySluzba.OverUlozenie(Me)
        ' Deletion requires a zero balance and no reservation. An uncovered deficit with a balance
        ' of -5 therefore cannot be deleted until it is evened out.
        If Stav_mj <> 0 OrElse Rezervovane_mj <> 0 Then
            Throw New ExceptionValidaciaCommit("Nákup so stavom alebo rezerváciou nemožno vymazať.")
        End If

        MyBase.OnDeleting()
    End Sub

End Class


''' <summary>
''' Jedná položka pohybu nákupu
''' </summary>
<Aplikacia(eAplikaciaTyp.Ekonomika)>
<NazovTabulky("Pohyb nákupu", "Pohyby nákupov")>
Public Class tPolFsNakup : Inherits XpoEcoSunRocna

    '-------------------------------------------------------------------------------------------------------------------
    ' Referencie
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "PolFS", "Položka dokladu")>
    <Association("PolFS-Nakupy")>
    <ClearReference>
    Public Property PolFS As tPolFS

    ''' <summary>
    ''' A movement belongs to either a document line (PolFS) or a receipt line (PolParagon).
    ''' OnSaving enforces exactly one of these, except for system corrections.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "PolParagon", "Položka paragónu")>
    <Indexed>
    <ClearReference>
    Public Property PolParagon As tParagonPol

    ''' <summary>
    ''' Stored as a plain Guid alongside the PolParagon reference. Nothing in this class reads it.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "ZdrojParagonPolOid", "Pôvodná položka paragónu")>
    <Indexed>
    <MemberDesignTimeVisibility(False)>
    Public Property ZdrojParagonPolOid As Guid

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Karta", "Skladová karta")>
    <Indexed>
    Public Property Karta As tKarta

    ''' <summary>
    ''' May be left empty only when Sposob is Nepokryty. For every other method, OnSaving requires a
    ''' purchase on the same card.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Nakup", "Nákup")>
    <Indexed>
    Public Property Nakup As tKartaStavNakup

    ''' <summary>
    ''' When set, it must belong to the same purchase object as Nakup.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Rezervacia", "Rezervácia")>
    <Indexed>
    Public Property Rezervacia As tRezervaciaNakupu


    '-------------------------------------------------------------------------------------------------------------------
    ' Chod nákupu
    '-------------------------------------------------------------------------------------------------------------------

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Prijem_mj", "Príjem MJ")>
    <FormatField(eFormatField.Mna)>
    Public Property Prijem_mj As Decimal

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
    <FormatField(eFormatField.Mna)>
    Public Property Vydaj_mj As Decimal

    ''' <summary>
    ''' Nullable, so "not filled" stays distinct from a quantity of zero.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Property MnozstvoDokladu As Decimal?

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Sposob", "Spôsob čerpania")>
    Public Property Sposob As eSposobPohybuNakupu

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "StavPohybu", "Stav pohybu")>
    Public Property StavPohybu As eStavPohybuNakupu

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Datum", "Dátum pohybu")>
    Public Property Datum As Date

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "OrganizaciaOid", "Zákazník pohybu")>
    <MemberDesignTimeVisibility(False)>
    Public Property OrganizaciaOid As Guid

    ''' <summary>
    ''' Required to be non-empty for VyrovnaniePociatocneho corrections, together with
    ''' PovodnyPohybRok as the year of that movement.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "PovodnyPohybOid", "Pôvodný pohyb")>
    <MemberDesignTimeVisibility(False)>
    Public Property PovodnyPohybOid As Guid

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "PovodnyPohybRok", "Rok pôvodného pohybu")>
    Public Property PovodnyPohybRok As Integer


    ''' <summary>
    ''' Potvrdil and Dovod are mandatory only when Sposob is Narusenie.
    ''' </summary>
    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Potvrdil", "Potvrdil narušenie")>
    Public Property Potvrdil As tUzivatel

    <DXDisplayName(GetType(tPolFsNakup), "EcoSunDataRes", "Dovod", "Dôvod narušenia")>
    <Size(SizeAttribute.Unlimited)>
    Public Property Dovod As String


    Public Overrides ReadOnly Property LogString As String
        Get
            ' If there is no purchase, only the separator and the two quantities remain.
            Return Nakup?.LogString & " | " &
                   Prijem_mj.ToString() & " / " & Vydaj_mj.ToString()
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Follows the same rule as the purchase constructor: only new objects get a fresh key.
        If Not session.IsObjectsLoading Then
            Oid = Guid.NewGuid()
        End If
    End Sub


    '-------------------------------------------------------------------------------------------------------------------
    Protected Overrides Sub OnSaving()
        NakupySluzba.OverUlozenie(Me)
        ' Deleted objects still pass through the service check above but skip the field rules, so
        ' a movement can be removed even if its data no longer meets them.
        If IsDeleted Then
            MyBase.OnSaving()
            Return
        End If

        ' A system correction of an opening deficit has no document or receipt line. It is instead
        ' validated by the rule set in the next branch.
        Dim systemOprava = (Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho)

        If Karta Is Nothing Then
            Throw New ExceptionValidaciaCommit("Pohyb nákupu nemá skladovú kartu.")
        ElseIf systemOprava Then
            ' The correction must reference only a purchase, with no document line, receipt line
            ' or reservation, and it must name the movement it corrects.
            If Not (PolFS Is Nothing AndAlso PolParagon Is Nothing AndAlso
                    Nakup IsNot Nothing AndAlso Rezervacia Is Nothing) OrElse PovodnyPohybOid = Guid.Empty Then
                Throw New ExceptionValidaciaCommit("Neplatný systémový pohyb vyrovnania počiatočného deficitu.")
            End If
        ElseIf PolFS Is Nothing AndAlso PolParagon Is Nothing OrElse
               PolFS IsNot Nothing AndAlso PolParagon IsNot Nothing Then
            ' Reached when both lines are missing or both are set. Because AndAlso binds tighter
            ' than OrElse, the condition reads as (neither) or (both).
            Throw New ExceptionValidaciaCommit("Pohyb nákupu musí patriť práve jednej položke dokladu alebo paragónu.")
        End If

        ' Both quantities must be non-negative and exactly one must be positive. Example: 3/0
        ' passes, while 3/2 and 0/0 are rejected.
        If (Not (Prijem_mj >= 0 AndAlso Vydaj_mj >= 0) OrElse Prijem_mj > 0 AndAlso Vydaj_mj > 0 OrElse Prijem_mj = 0 AndAlso Vydaj_mj = 0) Then
            Throw New ExceptionValidaciaCommit("Neplatné množstvo pohybu nákupu.")
        ElseIf Nakup Is Nothing AndAlso Sposob <> eSposobPohybuNakupu.Nepokryty Then
            Throw New ExceptionValidaciaCommit("Vyberte nákup pre pohyb.")
        ElseIf Nakup IsNot Nothing AndAlso Nakup.Karta IsNot Karta Then
            Throw New ExceptionValidaciaCommit("Nákup nepatrí skladovej karte pohybu.")
        ElseIf Rezervacia IsNot Nothing AndAlso Rezervacia.Nakup IsNot Nakup Then
            Throw New ExceptionValidaciaCommit("Rezervácia nepatrí nákupu pohybu.")
        ElseIf Sposob = eSposobPohybuNakupu.Narusenie AndAlso (Potvrdil Is Nothing OrElse String.IsNullOrWhiteSpace(Dovod)) Then
            Throw New ExceptionValidaciaCommit("Narušenie rezervácie vyžaduje potvrdenie a dôvod.")
        End If

        MyBase.OnSaving()
    End Sub


    '-------------------------------------------------------------------------------------------------------------------
    Protected Overrides Sub OnDeleting()
        ' Deletion has no local rules. Only the service check runs before the base deletion.
        NakupySluzba.OverUlozenie(Me)
        MyBase.OnDeleting()
    End Sub

End Class
