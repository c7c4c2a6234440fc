' Keeps a document posted against a Pokladna, with its items, attachments and DPH items, plus
' income and expense totals in home currency and in CM. Changes to the items run Prepocet: Sumcen
' rebuilds the header totals and AktualizujDPHaSumar rebuilds the DPH items. Numbering uses the
' register's series through NastavDruhCislo and DajMaxCisloDokladu, and OnSaving repeats it when a
' new document's number is taken. A number change on a saved document is copied into its linked
' payment, saldo and FS records. VytvorKontaciu fills the shared Kontacie collection through
' GetKontacia, and GetKontacie clears that collection and rebuilds it on every read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.Ziadne)>
<NazovTabulkyAttribute("Pokladničný doklad", "Pokladničné doklady")>
Public Class tPokladnicnyDoklad
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared, so one value serves every document instance; it is not stored with the record.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' When True, AktualizujDPHaSumar leaves the DPH items untouched even if the other conditions
    ''' for rebuilding them hold.
    ''' </summary>
    <NonPersistent> Public LenSumar As Boolean
    <NonPersistent> Public ZavierkovyKurzovyRozdiel As Boolean = False
    <NonPersistent> Public CommitZInejAgendy As Boolean = False
    ''' <summary>
    ''' UI callback held by the document; FormFunctionsRelease sets it back to Nothing.
    ''' </summary>
    Public FuncAktualizujUI As Func(Of Boolean) = Nothing
    ''' <summary>
    ''' Holder for the delayed Poznamka column, which XPO loads only when the value is first read.
    ''' </summary>
    Private PoznamkaData As New XPDelayedProperty
    ''' <summary>
    ''' Holder for the delayed PoznamkaText column, loaded on demand the same way as the note
    ''' itself.
    ''' </summary>
    Private PoznamkaDataText As New XPDelayedProperty
    <NonPersistent> Public SumarnePredkontacie As Boolean = True

    ''' <summary>
    ''' Builds a new two-element array on each read, so a caller that changes it does not affect
    ''' later reads.
    ''' </summary>
    Public ReadOnly Property ZakazanePolia() As String()
        Get
            Return New String() {NameOf(Datum), NameOf(CisloDokladu)}
        End Get
    End Property

    ''' <summary>
    ''' Each constructed document registers a new tPokladnicnyDokladValidator with ValidatorGlobal
    ''' and initialises its own validation with what that call returns.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Me.InitValidator(ValidatorGlobal.PridajValidator(New tPokladnicnyDokladValidator))
    End Sub
    ''' <summary>
    ''' Aggregated, so the items belong to this document in XPO. CreateCollection sorts them by
    ''' Polozka, and that value is set in ZmenaZretazenejKolekcieVP.
    ''' </summary>
    <Aggregated, Association("Pokladna-Polozky", GetType(tPokladnicnyDokladPol))>
    Public ReadOnly Property Polozky As XPCollection
        Get
            Return DirectCast(GetCollection(NameOf(Polozky)), XPCollectionSun)
        End Get
    End Property
    <Aggregated, Association("Pokladna-Prilohy", GetType(tPrilohaRocna))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(Prilohy)), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' Only the Polozky collection is given a sort order; every other collection comes back from
    ''' the base class as is.
    ''' </summary>
    Protected Overrides Function CreateCollection(ByVal prop As DevExpress.Xpo.Metadata.XPMemberInfo) As XPCollection
        Dim col As XPCollection = MyBase.CreateCollection(prop)
        If prop.Name = NameOf(Polozky) Then
            Dim sorting As New SortingCollection
            ' Polozka is set to the item count at the moment each item is added, so the ascending
            ' sort follows the order in which items were added.
            sorting.Add(New SortProperty(NameOf(tPokladnicnyDokladPol.Polozka), DB.SortingDirection.Ascending))
            col.Sorting = sorting
        End If

        Return col
    End Function
    ''' <summary>
    ''' Filled by AktualizujDPHaSumar and read by KontaciaDph when entries are built for a document
    ''' without a DokladFS.
    ''' </summary>
    <Aggregated, Association("PokladnaDoklad-DphPolozka", GetType(tDph)), Nekopirovat>
    Public Overridable ReadOnly Property DphPolozky As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(DphPolozky)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Cached once and then emptied and refilled on each read of DphPolozkyPreTlac, so callers
    ''' always get the same collection object.
    ''' </summary>
    Private _DphPolozkyPreTlac As XPCollectionSun(Of tDphPreTlac)
    ''' <summary>
    ''' Every read clears the collection and returns a single summary row. Its figures come from the
    ''' items, or from a linked FS document whose movement code is 102, 202, 203 or 204.
    ''' </summary>
    Public Overridable ReadOnly Property DphPolozkyPreTlac As XPCollectionSun(Of tDphPreTlac)
        Get
            ' True when the document has no Mena or its Mena is the home currency from global
            ' settings; the FS branch then reads home amounts instead of the Cm amounts.
            Dim zmiena_v_EUR = Me.Mena Is Nothing OrElse Me.Mena.Oid = Uow.AplikaciaDataEcosun.Nastavenia.Global.DomacaMena.Oid
            If _DphPolozkyPreTlac Is Nothing Then
                _DphPolozkyPreTlac = New XPCollectionSun(Of tDphPreTlac)(Uow, False)
            Else
                _DphPolozkyPreTlac.RemoveAll()
            End If
            Dim dphvypis = New tDphPreTlac(Uow)
            Dim dokladFS = Me.DokladFS
            If dokladFS Is Nothing Then
                ' Only the first item whose payment has a non-empty OidZdroj is looked at, and its
                ' Zdroj is used only if it is a tDokladFS.
                Dim uhrada = Me.Polozky.Cast(Of tPokladnicnyDokladPol).Where(Function(pol) pol.Uhrada IsNot Nothing AndAlso pol.Uhrada.OidZdroj <> Guid.Empty).Select(Function(pol) pol.Uhrada.Zdroj).FirstOrDefault
                If TypeOf uhrada Is tDokladFS Then
                    dokladFS = DirectCast(uhrada, tDokladFS)
                End If
            End If
            ' Example for the item branch: a Základná item with base 100 and DPH 20 plus a Znížená
            ' item with base 50 and DPH 5 give totals of 150, 25 and 175. Income and expense
            ' amounts are added together, not netted.
            If dokladFS Is Nothing OrElse dokladFS?.Typ?.TypPohybu Is Nothing OrElse Not {102, 202, 203, 204}.Contains(dokladFS.Typ.TypPohybu.Kod) Then
                'ak sa nejedna o doklad s danou ciastkou na doklade, treba doplnit z DPH polozky
                Dim vypis = Me.Polozky.Cast(Of tPokladnicnyDokladPol)
                dphvypis.ZakladTlac = vypis.Sum(Function(p) p.PrijemZaklad + p.VydajZaklad)
                dphvypis.DphTlac = vypis.Sum(Function(p) p.PrijemDPH + p.VydajDPH)
                dphvypis.CelkomTlac = dphvypis.ZakladTlac + dphvypis.DphTlac
                ' From here on, items without a DphSadzba drop out. They still count in the three
                ' Tlac totals above but in no rate group.
                vypis = vypis.Where(Function(p) p.DphSadzba IsNot Nothing)

                dphvypis.ZakladnaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.PrijemZaklad + p.VydajZaklad)
                dphvypis.ZakladnaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.PrijemDPH + p.VydajDPH)
                dphvypis.ZakladnaCelkom = dphvypis.ZakladnaZaklad + dphvypis.ZakladnaDph

                dphvypis.ZnizenaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.PrijemZaklad + p.VydajZaklad)
                dphvypis.ZnizenaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.PrijemDPH + p.VydajDPH)
                dphvypis.ZnizenaCelkom = dphvypis.ZnizenaZaklad + dphvypis.ZnizenaDph

                ' The zero rate gets only a base and a total, and the total equals the base.
                dphvypis.NulovaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Nulová).Sum(Function(p) p.PrijemZaklad + p.VydajZaklad)
                dphvypis.NulovaCelkom = dphvypis.NulovaZaklad
            Else
                ' In the FS branch the three print totals always come from the FS document header,
                ' whatever the currency.
                dphvypis.ZakladTlac = dokladFS.Zaklad
                dphvypis.DphTlac = dokladFS.Dph
                dphvypis.CelkomTlac = dokladFS.Celkom
                Dim vypis = dokladFS.Polozky.Cast(Of tPolFS)().Where(Function(p) p.DphSadzba IsNot Nothing)
                If zmiena_v_EUR Then
                    ' DPH is derived as the gross total minus the base. For example, SpoluDPH 120
                    ' and SpoluBezDPH 100 give 20.
                    dphvypis.ZakladnaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.SpoluBezDPH)
                    dphvypis.ZakladnaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.SpoluDPH - p.SpoluBezDPH)
                    dphvypis.ZakladnaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.SpoluDPH)
                    dphvypis.ZnizenaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.SpoluBezDPH)
                    dphvypis.ZnizenaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.SpoluDPH - p.SpoluBezDPH)
                    dphvypis.ZnizenaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.SpoluDPH)
                    dphvypis.NulovaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Nulová).Sum(Function(p) p.SpoluBezDPH)
                    dphvypis.NulovaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Nulová).Sum(Function(p) p.SpoluDPH)
                Else
                    ' Same grouping for a foreign-currency document, using the Cm amounts of the
                    ' FS items.
                    dphvypis.ZakladnaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.CmSpoluBezDPH)
                    dphvypis.ZakladnaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.CmSpoluDPH - p.CmSpoluBezDPH)
                    dphvypis.ZakladnaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Základná).Sum(Function(p) p.CmSpoluDPH)
                    dphvypis.ZnizenaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.CmSpoluBezDPH)
                    dphvypis.ZnizenaDph = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.CmSpoluDPH - p.CmSpoluBezDPH)
                    dphvypis.ZnizenaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Znížená).Sum(Function(p) p.CmSpoluDPH)
                    dphvypis.NulovaZaklad = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Nulová).Sum(Function(p) p.CmSpoluBezDPH)
                    dphvypis.NulovaCelkom = vypis.Where(Function(p) p.DphSadzba.TypDph = eDphTyp.Nulová).Sum(Function(p) p.CmSpoluDPH)
                End If
            End If
            _DphPolozkyPreTlac.Add(dphvypis)
            Return _DphPolozkyPreTlac
        End Get
    End Property

    ''' <summary>
    ''' Setting the register copies its Mena into the document in OnChanged, if the register has
    ''' one. NastavDruhCislo and DajMaxCisloDokladu take their document kinds and number series from
    ''' it.
    ''' </summary>
    Private _pokladna As tPokladna
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Pokladna", "Pokladňa")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property Pokladna As tPokladna
        Get
            Return _pokladna
        End Get
        Set(ByVal value As tPokladna)
            SetPropertyValue(Of tPokladna)(NameOf(Pokladna), _pokladna, value)
        End Set
    End Property

    ''' <summary>
    ''' Only documents with this flag set are summed into Zostatok and ZostatokCM; AfterConstruction
    ''' sets it to True for new documents.
    ''' </summary>
    Private _zaradeny As Boolean
    <Indexed>
    Public Property Zaradeny As Boolean
        Get
            Return _zaradeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zaradeny), _zaradeny, value)
        End Set
    End Property

    ''' <summary>
    ''' A change runs NastavDruhCislo. The date is also the cut-off for Zostatok, picks the mask
    ''' bounds in DajMaxCisloDokladu and sets the period in GetKontacia.
    ''' </summary>
    Private _datum As Date
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Picks the register's income or expense series and kind, and decides which side header, DPH
    ''' and item entries go on. Nič stops numbering.
    ''' </summary>
    Private _pV As ePoklPohyb
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PV", "PV")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property PV As ePoklPohyb
        Get
            Return _pV
        End Get
        Set(ByVal value As ePoklPohyb)
            SetPropertyValue(Of ePoklPohyb)(NameOf(PV), _pV, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored in the column DruhUctDokladu. NastavDruhCislo sets it from the register's income or
    ''' expense kind.
    ''' </summary>
    Private _druhDokladu As tDruhUctDokladu
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    <Persistent("DruhUctDokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladu), _druhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Changing this on a saved document copies the new number into linked payments and records in
    ''' OnChanged.
    ''' </summary>
    Private _cisloDokladu As Long
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    <Indexed>
    <FilterLookup>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)(NameOf(CisloDokladu), _cisloDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by Sumcen on every recalculation with the sum of the items' Prijem, so values
    ''' set directly do not survive Prepocet.
    ''' </summary>
    Private _prijem As Decimal
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Prijem", "Príjem")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Prijem), _prijem, value)
        End Set
    End Property

    Private _vydaj As Decimal
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Vydaj", "Výdaj")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Vydaj), _vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Item sum like Prijem, but Sumcen sets it to zero when the document kind's Druh is "KR".
    ''' </summary>
    Private _prijemCM As Decimal
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PrijemCM", "Príjem v CM")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property PrijemCM As Decimal
        Get
            Return _prijemCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PrijemCM), _prijemCM, value)
        End Set
    End Property

    Private _vydajCM As Decimal
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "VydajCM", "Výdaj v CM")>
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public Property VydajCM As Decimal
        Get
            Return _vydajCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VydajCM), _vydajCM, value)
        End Set
    End Property

    Private _cudziaMena As Boolean
    <ShowInGridAttribute(InGrid.Vzdy)>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CudziaMena), _cudziaMena, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied from the register in OnChanged. A non-empty Mena also keeps AktualizujDPHaSumar from
    ''' rebuilding the DPH items.
    ''' </summary>
    Private _Mena As tMena
    <ShowInGridAttribute(InGrid.Vzdy)>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(Of tMena)(NameOf(Mena), _Mena, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored in the column KurzCM; KontaciaPolozky divides item amounts by it to get their CM
    ''' values.
    ''' </summary>
    Private _kurz As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kurz", "Kurz")>
    <Persistent("KurzCM")>
    Public Property Kurz As Decimal
        Get
            Return _kurz
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Kurz), _kurz, value)
        End Set
    End Property

    ''' <summary>
    ''' Passed to tDph.AktualizujDphPolozky when DPH items are rebuilt.
    ''' </summary>
    Private _zjednodusenyDoklad As Boolean
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "zjednodusenyDoklad", "Zjednodušený doklad")>
    Public Property ZjednodusenyDoklad As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZjednodusenyDoklad), _zjednodusenyDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Passed to tDph.AktualizujDphPolozky as well.
    ''' </summary>
    Private _eRP As Boolean
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    Public Property ERP As Boolean
        Get
            Return _eRP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ERP), _eRP, value)
        End Set
    End Property

    ''' <summary>
    ''' The setter writes the delayed holder directly and passes the same value to SetRtfText under
    ''' the PoznamkaText name, which keeps the two notes in step.
    ''' </summary>
    <Delayed(NameOf(PoznamkaData))>
    <Size(SizeAttribute.Unlimited)>
    <RtfObsah>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return CStr(PoznamkaData.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaData.Value = value
            SetRtfText(NameOf(PoznamkaText), value)
        End Set
    End Property

    <Delayed(NameOf(PoznamkaDataText))>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to the DPH rebuild and copied into each item entry through the item's PokladnaDoklad.
    ''' </summary>
    Private _organizacia As tOrganizacia
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _oznacX As String
    <ShowInGridAttribute(InGrid.Vzdy)>
    <Size(1)>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OznacX), _oznacX, value)
        End Set
    End Property

    ''' <summary>
    ''' While this is set, a change of CisloDokladu is not copied into the linked payment and saldo
    ''' records.
    ''' </summary>
    Private _DennikDoklad As tDennikDoklad
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDoklad", "Denník doklad")>
    <Nekopirovat>
    Public Property DennikDoklad As tDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(Of tDennikDoklad)(NameOf(DennikDoklad), _DennikDoklad, value)
        End Set
    End Property

    Private _Zauct As Boolean
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Zauct", "Zaúčt.PD")>
    <Nekopirovat>
    Public Property Zauct As Boolean
        Get
            Return _Zauct
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zauct), _Zauct, value)
        End Set
    End Property

    Private _uctovaneInde As Boolean
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "UctovaneInde", "Účtované inde")>
    <Nekopirovat>
    Public Property UctovaneInde As Boolean
        Get
            Return _uctovaneInde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(UctovaneInde), _uctovaneInde, value)
        End Set
    End Property

    ''' <summary>
    ''' When set, VytvorKontaciu takes entries from this document, AktualizujDPHaSumar does nothing,
    ''' and number changes are copied into its CisloFa and payments.
    ''' </summary>
    Private _dokladFS As tDokladFS
    <Nekopirovat>
    Public Property DokladFS As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue(Of tDokladFS)(NameOf(DokladFS), _dokladFS, value)
        End Set
    End Property

    ''' <summary>
    ''' Register balance as of this document's date: PocStav plus income minus expense of all
    ''' included documents of the same register dated on or before it, this one included.
    ''' </summary>
    Private _Zostatok As Decimal
    <ShowInGridAttribute(InGrid.Vzdy)>
    Public ReadOnly Property Zostatok As Decimal
        Get
            ' The cached value is recalculated only while it is zero. A zero balance is queried
            ' again on every read, and a non-zero one stays as first computed for this instance.
            ' Example: PocStav 500, income 300 and expense 120 give 680. Pokladna must be set.
            If _Zostatok = 0 Then
                Dim query As New XPQuery(Of tPokladnicnyDoklad)(Uow)
                Dim sumaPrijem As Decimal = query.Where(Function(q) q.Pokladna Is Me.Pokladna And q.Datum <= Me.Datum And q.Zaradeny).Sum(Function(x) x.Prijem)
                Dim sumaVydaj As Decimal = query.Where(Function(q) q.Pokladna Is Me.Pokladna And q.Datum <= Me.Datum And q.Zaradeny).Sum(Function(x) x.Vydaj)
                _Zostatok = Pokladna.PocStav + sumaPrijem - sumaVydaj
            End If
            Return _Zostatok
        End Get
    End Property

    Private _ZostatokCM As Decimal
    <ShowInGridAttribute(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "ZostatokCM", "Zostatok v CM")>
    Public ReadOnly Property ZostatokCM As Decimal
        Get
            ' A register that is not Devizova always reports zero, and no query runs.
            If Not Pokladna.Devizova Then Return 0
            ' Same rules as Zostatok, but using PocStavCM and the CM income and expense.
            If _ZostatokCM = 0 Then
                Dim query As New XPQuery(Of tPokladnicnyDoklad)(Uow)
                Dim sumaPrijem As Decimal = query.Where(Function(q) q.Pokladna Is Me.Pokladna And q.Datum <= Me.Datum And q.Zaradeny).Sum(Function(x) x.PrijemCM)
                Dim sumaVydaj As Decimal = query.Where(Function(q) q.Pokladna Is Me.Pokladna And q.Datum <= Me.Datum And q.Zaradeny).Sum(Function(x) x.VydajCM)
                _ZostatokCM = Pokladna.PocStavCM + sumaPrijem - sumaVydaj
            End If
            Return _ZostatokCM
        End Get
    End Property

    Private _idBlocku As String
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "IdBlocku", "ID bločku")>
    Public Property IdBlocku As String
        Get
            Return _idBlocku
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(IdBlocku), _idBlocku, value)
        End Set
    End Property

    Private _poradoveCisloBlocku As Integer
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PoradoveCisloBlocku", "Poradové čislo bločku")>
    Public Property PoradoveCisloBlocku As Integer
        Get
            Return _poradoveCisloBlocku
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PoradoveCisloBlocku), _poradoveCisloBlocku, value)
        End Set
    End Property

    Private _dkpBlocku As String
    <Nekopirovat>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DkpBlocku", "DKP bločku")>
    Public Property DkpBlocku As String
        Get
            Return _dkpBlocku
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DkpBlocku), _dkpBlocku, value)
        End Set
    End Property

    ''' <summary>
    ''' An empty register or kind gives an empty segment, because the null-conditional yields
    ''' Nothing and concatenation treats it as an empty string. The date has no leading zeros.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Pokladna?.Cislo & " " & DruhDokladu?.Druh & " " & CisloDokladu.ToString & " " & Datum.ToString("d.M.yyyy")
        End Get
    End Property

    ''' <summary>
    ''' The base handler runs first. When application logic is switched off, none of the follow-up
    ''' changes below happen.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
        ' A register without a Mena leaves the document's Mena as it was.
        If propertyName = NameOf(Pokladna) Then
            If Pokladna.Mena IsNot Nothing Then
                Mena = Pokladna.Mena
                Me.EndEdit()
            End If
        End If
        ' Runs only for a saved document with no DennikDoklad; a new document has nothing linked
        ' to renumber yet.
        If propertyName = NameOf(CisloDokladu) Then
            If Not Me.NovyZaznam And DennikDoklad Is Nothing Then
                If DokladFS IsNot Nothing Then
                    ' Logic on the FS document is switched off before its number is changed, so
                    ' its own change handling does not run; all its payments then get the new
                    ' number and kind.
                    DokladFS.AplikacnaLogikaVypnuta = True
                    DokladFS.CisloFa = CisloDokladu
                    For Each uhrada As tSaldoPol In DokladFS.Uhrady
                        uhrada.CisloDokladu = CisloDokladu
                        uhrada.DruhDokladu = DruhDokladu
                    Next
                End If
                ' Each item payment takes the new number and kind. Its saldo is renumbered only if
                ' it still carries the old number, so with old 15 and new 16 a saldo on 15 moves
                ' to 16 and one on 12 stays.
                For Each pol As tPokladnicnyDokladPol In Polozky
                    If pol.Uhrada IsNot Nothing Then
                        pol.Uhrada.CisloDokladu = CisloDokladu
                        pol.Uhrada.DruhDokladu = DruhDokladu
                        If pol.Uhrada.Saldo.CisloDokladu = CLng(oldValue) Then
                            pol.Uhrada.Saldo.CisloDokladu = CisloDokladu
                            If pol.Uhrada.Saldo.Doklad IsNot Nothing Then
                                If TypeOf pol.Uhrada.Saldo.Doklad Is tDokladPEVE Then
                                    Dim doklad As tDokladPEVE = DirectCast(pol.Uhrada.Saldo.Doklad, tDokladPEVE)
                                    ' The settled document is renumbered only if it is a
                                    ' tDokladPEVE with movement code 102, 202, 203 or 204 that
                                    ' still carries the old number; its own logic is switched off
                                    ' first.
                                    If doklad.CisloFa = CLng(oldValue) AndAlso (doklad.Typ.TypPohybu.Kod = 202 Or doklad.Typ.TypPohybu.Kod = 203 Or doklad.Typ.TypPohybu.Kod = 204 Or doklad.Typ.TypPohybu.Kod = 102) Then
                                        pol.Uhrada.Saldo.Doklad.AplikacnaLogikaVypnuta = True
                                        doklad.CisloFa = CisloDokladu
                                        ' Only for codes 202 and 204 does the saldo variable
                                        ' symbol take the new number as text.
                                        If doklad.Typ.TypPohybu.Kod = 202 OrElse doklad.Typ.TypPohybu.Kod = 204 Then pol.Uhrada.Saldo.VarSymbol = CisloDokladu.ToString
                                        For Each uh As tSaldoPol In doklad.Uhrady
                                            uh.CisloDokladu = CisloDokladu
                                            uh.DruhDokladu = DruhDokladu
                                        Next
                                        For Each predpis As tSaldoPol In pol.Uhrada.Saldo.Predpisy
                                            predpis.CisloDokladu = CisloDokladu
                                            predpis.DruhDokladu = DruhDokladu
                                        Next
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
                Me.EndEdit()
            End If
        End If
        ' A date change draws a new kind and number through NastavDruhCislo. Setting those
        ' properties runs this handler again, so a number change on a saved document is passed on
        ' as above.
        If propertyName = NameOf(Datum) Then NastavDruhCislo()
    End Sub

    ''' <summary>
    ''' Requires a register for any PV other than Nič. Example: a saved expense document numbered 40
    ''' keeps 40 when only its date changes, but draws a new number from the income series if PV has
    ''' changed to Príjem.
    ''' </summary>
    Public Sub NastavDruhCislo()
        If PV = ePoklPohyb.Nič Then Exit Sub
        If PV = ePoklPohyb.Príjem Then
            DruhDokladu = Pokladna.PrijemDruhDokladu
        Else
            DruhDokladu = Pokladna.VydajDruhDokladu
        End If
        ' Both sides of And are evaluated. The number kept is the value GetOldValue returns for
        ' CisloDokladu, not the current one.
        If Not Me.NovyZaznam And CInt(GetOldValue(NameOf(PV), Nothing)) = CInt(PV) Then
            CisloDokladu = CLng(GetOldValue(NameOf(CisloDokladu), Nothing))
        Else
            CisloDokladu = DajMaxCisloDokladu(PV)
        End If
    End Sub

    ''' <summary>
    ''' Chooses the register's income or expense series by the given direction, not by the
    ''' document's own PV. Without a series the result is 0.
    ''' </summary>
    Public Function DajMaxCisloDokladu(ByVal lpv As ePoklPohyb) As Long
        Dim rad As tCiselnyRad
        If lpv = ePoklPohyb.Príjem Then
            rad = Pokladna.PrijemCiselnyRad
        Else
            rad = Pokladna.VydajCiselnyRad
        End If
        If rad Is Nothing Then Return 0
        Dim kriterium As CriteriaOperator
        ' Without a mask the search runs over the series' fixed range; with a mask the bounds
        ' depend on the document date. The search is also limited to this register and the current
        ' document kind, so DruhDokladu must be set.
        If rad.Maska.IsEmpty() Then
            kriterium = CriteriaOperator.Parse(String.Format("{0}>=? and {0}<=? and Pokladna.Oid=? and DruhDokladu.Oid=?", NameOf(CisloDokladu)), rad.MinCislo, rad.MaxCislo, Pokladna.Oid, DruhDokladu.Oid)
        Else
            kriterium = CriteriaOperator.Parse(String.Format("{0}>=? and {0}<=? and Pokladna.Oid=? and DruhDokladu.Oid=?", NameOf(CisloDokladu)), rad.MinCisloPodlaMasky(Datum), rad.MaxCisloPodlaMasky(Datum), Pokladna.Oid, DruhDokladu.Oid)
        End If
        Dim cislo As Long = 0
        ' The lookup runs in its own short-lived unit of work instead of this document's session;
        ' that unit is disposed as soon as the number is returned.
        Using uowNova As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            cislo = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me, NameOf(CisloDokladu), NameOf(Datum), uowNova, rad, kriterium)
        End Using
        Return cislo
    End Function

    ''' <summary>
    ''' The copy from the base class gets a new number from the series that matches this document's
    ''' PV.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim noveVP = DirectCast(MyBase.Kopia, tPokladnicnyDoklad)
        noveVP.CisloDokladu = noveVP.DajMaxCisloDokladu(PV)
        Return noveVP
    End Function

    ''' <summary>
    ''' Deleted documents are never recalculated. A set BolPrepocetZEditFormSave skips one
    ''' recalculation and is reset, so the call after it recalculates normally.
    ''' </summary>
    Public Overrides Sub Prepocet()
        If Me.IsDeleted Then Exit Sub
        If BolPrepocetZEditFormSave Then
            BolPrepocetZEditFormSave = False
        Else
            Me.Sumcen()
            Me.AktualizujDPHaSumar()
        End If
    End Sub

    ''' <summary>
    ''' Sets the four totals to zero and adds up every item. Example: income items of 100 and 50
    ''' give Prijem 150.
    ''' </summary>
    Public Sub Sumcen()
        Me.Prijem = Nothing
        Me.PrijemCM = Nothing
        Me.Vydaj = Nothing
        Me.VydajCM = Nothing
        For Each pol As tPokladnicnyDokladPol In Me.Polozky
            Me.Prijem += pol.Prijem
            Me.PrijemCM += pol.PrijemCM
            Me.Vydaj += pol.Vydaj
            Me.VydajCM += pol.VydajCM
        Next

        ' For the "KR" kind both CM totals end at zero. Zero CM totals are part of what
        ' JeZavierkovyKR checks.
        If DruhDokladu?.Druh = "KR" Then
            PrijemCM = Nothing
            VydajCM = Nothing
        End If
    End Sub
    ''' <summary>
    ''' With application logic switched off, the save goes straight to the base class with no
    ''' renumbering or recalculation.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Me.AplikacnaLogikaVypnuta Then GoTo koniec
        If Me.NovyZaznam Then
            ' Counts documents with the same kind and number; this check is not limited to the
            ' register, while DajMaxCisloDokladu is. Any match makes a new document draw a fresh
            ' number.
            Dim v As Boolean = CInt(Me.Uow.Evaluate(Of tPokladnicnyDoklad)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("DruhDokladu=? and CisloDokladu=?", Me.DruhDokladu, Me.CisloDokladu))) > 0
            If v Then
                Me.CisloDokladu = Me.DajMaxCisloDokladu(Me.PV)
            End If
        End If
        ' Totals are recalculated before NastavPriznakZKR, because JeZavierkovyKR reads the final
        ' Prijem, Vydaj and CM totals.
        Prepocet()
        NastavPriznakZKR()

koniec:
        MyBase.OnSaving()
    End Sub
    ''' <summary>
    ''' Writes 999 into the register's ZavKurzEur only while this document meets JeZavierkovyKR and
    ''' is not deleted. Every other save of a document of that register sets it back to Nothing.
    ''' </summary>
    Private Sub NastavPriznakZKR()
        If JeZavierkovyKR() Then
            If Me.IsDeleted Then
                Pokladna.ZavKurzEur = Nothing
            Else
                Pokladna.ZavKurzEur = 999
            End If
        Else
            Pokladna.ZavKurzEur = Nothing
        End If
    End Sub
    ''' <summary>
    ''' PV is set to Nič before Datum, so the date change handler's NastavDruhCislo exits at once
    ''' and no number is drawn before a register and direction exist.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.PV = ePoklPohyb.Nič
        Me.Datum = Now
        Me.Zaradeny = True
    End Sub
    ''' <summary>
    ''' On add, the new item's Polozka becomes the item count after the add, so the third item added
    ''' gets 3. A removal recalculates the totals and DPH items, and the remaining items keep their
    ''' numbers.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekcieVP(ByVal sender As Object, ByVal e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        If TypeOf e.ChangedObject Is tPokladnicnyDokladPol Then
            If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
                DirectCast(e.ChangedObject, tPokladnicnyDokladPol).Polozka = Me.Polozky.Count
            End If
            If e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then
                Me.Prepocet()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the DPH items from the items only when the document has no Mena, LenSumar is False
    ''' and there is no DokladFS. The date goes into all three date arguments and Kurz into both
    ''' rate arguments, and each DPH item is then rounded with the same calculation mode.
    ''' </summary>
    Public Sub AktualizujDPHaSumar()
        Dim den As Date = Me.Datum
        Dim puKurz As Decimal = Me.Kurz
        If Me.Mena Is Nothing And Me.LenSumar = False And Me.DokladFS Is Nothing Then
            tDph.AktualizujDphPolozky(Me.DphPolozky, DirectCast(Me.Polozky, XPCollectionSun), Me.TpohDPH, Me.DphVypocet, Me.Datum, den, den, Me.Kurz, puKurz, False, False, True, Nothing, 0, Me.Organizacia, Me.ZjednodusenyDoklad, Nothing, False, String.Empty, Me.ERP, Date.MinValue)
            For Each dph As tDphBase In Me.DphPolozky
                dph.ZaokruhliSumare(False, Me.DphVypocet)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Always returns ZachovanieCien, so the DPH rebuild and the rounding always use that mode.
    ''' </summary>
    Public Function DphVypocet() As eDphVypocet
        Return eDphVypocet.ZachovanieCien
    End Function

    ''' <summary>
    ''' False also when no register is set, because the null-conditional gives Nothing.
    ''' </summary>
    Public Function ZadavatVCudzejMene() As Boolean
        Return Me.Pokladna?.Mena IsNot Nothing
    End Function

    Public ReadOnly Property TpohDPH As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Each read rebuilds the entries through GetKontacie.
    ''' </summary>
    Public ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            Return GetKontacie
        End Get
    End Property
    ''' <summary>
    ''' Created lazily and shared by GetKontacia, KontaciaPokl and the correction steps.
    ''' VytvorKontaciu only appends to it, so GetKontacie clears it first.
    ''' </summary>
    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie As XPCollectionSun(Of tKontacia)
        Get
            If _Kontacie Is Nothing Then _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Builds a new array on each read. It holds the same codes that are written out in
    ''' DphPolozkyPreTlac and OnChanged.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Nikdy)>
    Public Shared ReadOnly Property PokladnicneTypyDokladuFS As Integer()
        Get
            Return {102, 202, 203, 204}
        End Get
    End Property
    ''' <summary>
    ''' Uses the document's own FS document if its movement code is in the list, and otherwise the
    ''' first item payment source that is a tDokladFS with such a code.
    ''' </summary>
    Private Sub KontaciaPokl(ByVal existovalDokladFS As Boolean)
        'doklad FS
        Dim typyDokladuFS As Integer() = tPokladnicnyDoklad.PokladnicneTypyDokladuFS
        Dim dokladFS As tDokladFS = Nothing
        Dim testUhradaFS = Function(dokl As tDokladFS) As Boolean
                               Return If(dokl IsNot Nothing, dokl?.Typ?.TypPohybu IsNot Nothing AndAlso typyDokladuFS.Contains(dokl.Typ.TypPohybu.Kod), False)
                           End Function
        If testUhradaFS(Me.DokladFS) Then dokladFS = Me.DokladFS
        If dokladFS Is Nothing Then
            For Each pol As tPokladnicnyDokladPol In Me.Polozky.Cast(Of tPokladnicnyDokladPol)()
                If pol.Uhrada?.Zdroj IsNot Nothing AndAlso TypeOf pol.Uhrada?.Zdroj Is tDokladFS Then
                    Dim uhrada As tDokladFS = DirectCast(pol.Uhrada.Zdroj, tDokladFS)
                    If testUhradaFS(uhrada) Then
                        dokladFS = uhrada
                        Exit For
                    End If
                End If
            Next
        End If
        ' Only when the caller has not already added the FS entries does this replace all existing
        ' entries with the FS document's entries. Header, DPH and item entries built earlier are
        ' then dropped.
        If Not existovalDokladFS AndAlso dokladFS IsNot Nothing AndAlso typyDokladuFS.Contains(dokladFS.Typ.TypPohybu.Kod) Then   'ak nebol pouzity doklad FS a existuje, vytvorim z neho kontacie
            Me.Kontacie.RemoveAll()                                                                                             'vyprazdnim kontacie
            Me.Kontacie.AddRange(dokladFS.GetKontacieFA)
        End If
        'uhrada ho
        If dokladFS IsNot Nothing Then
            ' Pairs of entries are added only if the FS document has a cash HOT payment with a
            ' non-empty OidZdroj; that payment's account is one side of each pair.
            Dim hot As tSaldoPol = dokladFS.Uhrady.Cast(Of tSaldoPol).Where(Function(u) u.FormaUhrady = eFormaUhrady.HOT AndAlso u.DruhPlatidla = eDruhPlatidla.Hotovost AndAlso u.OidZdroj <> Guid.Empty).FirstOrDefault
            If hot IsNot Nothing Then
                ' Every other payment gets two entries for its amount: CmUhrada when it is
                ' non-zero, else Uhrada. Example: with TpohMD True, a payment of 30 gives Dal 30
                ' on the cash account and MaDat 30 on the payment's account.
                For Each uhrada As tSaldoPol In dokladFS.Uhrady.Cast(Of tSaldoPol).Where(Function(uh) Not (uh.FormaUhrady = eFormaUhrady.HOT AndAlso uh.DruhPlatidla = eDruhPlatidla.Hotovost) OrElse uh.OidZdroj = Guid.Empty)
                    Dim suma = If(uhrada.CmUhrada <> Nothing, uhrada.CmUhrada, uhrada.Uhrada)
                    Dim kp As New tKontacia(Me.Uow)
                    kp.Ucet = hot.Ucet
                    If dokladFS.TpohMD Then
                        kp.Dal = suma
                    Else
                        kp.MaDat = suma
                    End If
                    kp.HS = hot.HS
                    kp.Zakazka = hot.Zakazka
                    Me.Kontacie.Add(kp)
                    kp = New tKontacia(Me.Uow)
                    kp.Ucet = uhrada.Ucet
                    If Not dokladFS.TpohMD Then
                        kp.Dal = suma
                    Else
                        kp.MaDat = suma
                    End If
                    kp.HS = uhrada.HS
                    kp.Zakazka = uhrada.Zakazka
                    Me.Kontacie.Add(kp)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' With a DokladFS the entries come from it and its cash payments, without header, item or
    ''' balancing entries. Otherwise the steps build header, DPH and item entries. Expense documents
    ''' then get the GeneratorDavky adjustments, a qualifying FS payment source may replace
    ''' everything, and KorekciaRozdielu runs last on the final set.
    ''' </summary>
    Public Sub VytvorKontaciu(ByVal gd As GeneratorDavky)
        If Me.DokladFS IsNot Nothing Then
            Me.Kontacie.AddRange(Me.DokladFS.GetKontacieFA)
            KontaciaPokl(True)
        Else
            KontaciaHlavicky(gd)
            For Each poldph As tDph In Me.DphPolozky
                KontaciaDph(poldph, gd)
            Next
            For Each polozka As tPokladnicnyDokladPol In Me.Polozky
                KontaciaPolozky(polozka, gd)
            Next
            If Me.PV = ePoklPohyb.Výdaj Then
                GeneratorDavky.KontaciaKratenia(AddressOf Me.GetKontacia, Kontacie)
                GeneratorDavky.KontaciaKoeficientu(AddressOf Me.GetKontacia, Kontacie)
                GeneratorDavky.KontaciaKrateniePlusKoeficient(AddressOf Me.GetKontacia, Kontacie)
                GeneratorDavky.KorekciaRozdieluDPH(Kontacie, DphPolozky)
                GeneratorDavky.KorekciaRozdieluZakladu(Kontacie, DphPolozky)
            End If
            KontaciaPokl(False)
            KorekciaRozdielu()
        End If
    End Sub

    ''' <summary>
    ''' The header amount goes on the side opposite to DPH and item entries. Example: income 120
    ''' with base 100 and DPH 20 gives MaDat 120 on the register account, Dal 20 for DPH and Dal 100
    ''' for the item, which balances.
    ''' </summary>
    Private Sub KontaciaHlavicky(ByVal gd As GeneratorDavky)
        Dim kontacia As tKontacia = Me.GetKontacia
        kontacia.TypKontacie = eTypKontacie.Hlavicka
        kontacia.Ucet = Pokladna.Ucet
        kontacia.HS = DataSpolfunEcoSun.DajHS(kontacia.Ucet, Pokladna.HS)
        ' The header takes its note from the first item if there is one; otherwise it has none.
        If Me.Polozky.Count > 0 Then kontacia.Poznamka = DirectCast(Me.Polozky.Object(0), tPokladnicnyDokladPol).Poznamka
        If Me.PV = ePoklPohyb.Príjem Then
            kontacia.MaDat = Me.Prijem
            kontacia.MaDatCM = Me.PrijemCM
        Else
            kontacia.Dal = Me.Vydaj
            kontacia.DalCM = Me.VydajCM
        End If

    End Sub
    ''' <summary>
    ''' DPH items with no rate or with the zero rate produce no entry.
    ''' </summary>
    Private Sub KontaciaDph(ByVal poldph As tDph, ByVal gd As GeneratorDavky)
        If poldph.DphSadzba Is Nothing Then Exit Sub
        If poldph.DphSadzba.TypDph = eDphTyp.Nulová Then Exit Sub
        Dim kontacia As tKontacia = Me.GetKontacia
        kontacia.TypKontacie = eTypKontacie.DPH
        ' A reduced rate takes the account for its level. Any rate that is not reduced is booked
        ' on the base-rate account.
        If poldph.DphSadzba.TypDph = eDphTyp.Znížená Then
            Select Case poldph.DphSadzba.Uroven
                Case eDphUroven.Prvá
                    kontacia.Ucet = poldph.DphPlnenie?.UcetDphZnizena
                Case eDphUroven.Druhá
                    kontacia.Ucet = poldph.DphPlnenie?.UcetDphDruhaZnizena
            End Select
        Else
            poldph.DphSadzba.TypDph = eDphTyp.Základná
            kontacia.Ucet = poldph.DphPlnenie?.UcetDphZakladna
        End If
        ' Takes the HS from the account when the account has one, and otherwise from the first
        ' item, so this branch needs at least one item.
        kontacia.HS = If(kontacia.Ucet?.HS IsNot Nothing, DataSpolfunEcoSun.DajHS(kontacia.Ucet, kontacia.Ucet.HS), DataSpolfunEcoSun.DajHS(kontacia.Ucet, DirectCast(Me.Polozky.Object(0), tPokladnicnyDokladPol).HS))

        kontacia.DphPlnenie = poldph.DphPlnenie
        ' For a reduced deduction, the entry records the difference between full and reported DPH
        ' and base. For a coefficient it records only the DPH difference.
        If poldph.Kratena Then
            kontacia.DphKratenie = poldph.Dph - poldph.DphVykaz
            kontacia.ZakladKratenie = poldph.Zaklad - poldph.ZakladVykaz
            kontacia.PomernyOdpocet = poldph.PomernyOdpocet
            kontacia.PomernyOdpocetZaklad = poldph.PomernyOdpocetZaklad
        End If
        If poldph.Koeficient Then
            kontacia.DphKoeficient = poldph.Dph - poldph.DphVykaz
            kontacia.Koeficient = True
        End If
        kontacia.Poznamka = $"DPH {poldph.DphSadzba.Percento}%"
        If Me.PV = ePoklPohyb.Príjem Then
            kontacia.Dal = poldph.Dph
            kontacia.DalCM = poldph.CmDph
        Else
            kontacia.MaDat = poldph.Dph
            kontacia.MaDatCM = poldph.CmDph
        End If
        ' A DPH item with a non-zero base that is a written or VFP correction adds a rounding
        ' entry on the first item's account. Its base is rounded to two places away from zero, so
        ' 0.005 becomes 0.01.
        If poldph.Zaklad <> Nothing And (poldph.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Or poldph.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP) Then
            kontacia = Me.GetKontacia
            kontacia.TypKontacie = eTypKontacie.KorekciaDPH
            kontacia.Ucet = DirectCast(Me.Polozky.Object(0), tPokladnicnyDokladPol).Ucet
            kontacia.HS = DataSpolfunEcoSun.DajHS(kontacia.Ucet, DirectCast(Me.Polozky.Object(0), tPokladnicnyDokladPol).HS)
            kontacia.Poznamka = "Korekcia zaokrúhlenia"
            If Me.PV = ePoklPohyb.Príjem Then
                kontacia.Dal = Math.Round(poldph.Zaklad, 2, MidpointRounding.AwayFromZero)
                kontacia.DalCM = poldph.CmZaklad
            Else
                kontacia.MaDat = Math.Round(poldph.Zaklad, 2, MidpointRounding.AwayFromZero)
                kontacia.MaDatCM = poldph.CmZaklad
            End If
        End If
    End Sub
    ''' <summary>
    ''' One entry per item, on the side matching the document direction, carrying the item's
    ''' account, HS, contract, note, VS, organisation and deduction flags.
    ''' </summary>
    Private Sub KontaciaPolozky(ByVal polozka As tPokladnicnyDokladPol, ByVal gd As GeneratorDavky)
        Dim kontacia As tKontacia = Me.GetKontacia
        kontacia.PokladnicnyDokladPol = polozka
        kontacia.Ucet = polozka.Ucet
        kontacia.HS = DataSpolfunEcoSun.DajHS(kontacia.Ucet, polozka.HS)
        kontacia.Zakazka = polozka.Zakazka
        kontacia.TypKontacie = eTypKontacie.Polozka
        kontacia.Poznamka = polozka.Poznamka
        kontacia.Organizacia = polozka.PokladnaDoklad.Organizacia
        kontacia.VS = polozka.VS
        kontacia.PomernyOdpocet = polozka.PomernyOdpocet
        kontacia.PomernyOdpocetZaklad = polozka.PomernyOdpocetZaklad
        kontacia.BezKrateniaZakladu = polozka.BezKrateniaZakladu
        kontacia.Koeficient = polozka.Koeficient
        kontacia.DphPlnenie = polozka.DphPlnenie
        If Me.PV = ePoklPohyb.Príjem Then
            ' Uses the base amount when it is non-zero and otherwise the gross amount; for
            ' example, base 0 with Prijem 50 books 50. The CM value is the amount divided by Kurz,
            ' so 100 at rate 4 gives 25, and it is zero when Kurz is zero.
            kontacia.Dal = If(polozka.PrijemZaklad = Nothing, polozka.Prijem, polozka.PrijemZaklad)
            kontacia.DalCM = If(Me.Kurz = Nothing, Nothing, kontacia.Dal / Me.Kurz)
        Else
            kontacia.MaDat = If(polozka.VydajZaklad = Nothing, polozka.Vydaj, polozka.VydajZaklad)
            kontacia.MaDatCM = If(Me.Kurz = Nothing, Nothing, kontacia.MaDat / Me.Kurz)
        End If
    End Sub
    ''' <summary>
    ''' The new entry goes into Kontacie before it is filled, so callers can set its amounts
    ''' afterwards. It carries the document's date, number, kind, currency and rate.
    ''' </summary>
    Private Function GetKontacia() As tKontacia
        Dim kontacia As New tKontacia(Uow)
        Kontacie.Add(kontacia)
        kontacia.Datum = Datum
        Dim rok As AppRok
        Dim obdobie As Integer
        ' In a calendar year the period is the month of the date, so any March date gives 3.
        ' Otherwise it comes from the year that contains the date, and it is 0 when no year is
        ' found or the date maps to no period.
        If DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            kontacia.ObdobieMesiac = Datum.Month
        Else
            rok = DirectCast(Uow.AplikaciaData, AplikaciaBase).ROTDict.RokPreDatum(Datum)
            If rok IsNot Nothing AndAlso rok.TryObdobieZDatumu(Datum, obdobie) Then
                kontacia.ObdobieMesiac = obdobie
            Else
                kontacia.ObdobieMesiac = 0
            End If
        End If
        kontacia.CisloDokladu = CisloDokladu
        kontacia.DruhDokladu = DruhDokladu
        kontacia.Mena = Mena
        kontacia.Kurz = Kurz
        Return kontacia
    End Function
    ''' <summary>
    ''' The difference is the sum of MaDat minus Dal over all entries. A PV whose numeric value is 0
    ''' selects eMdDl value 1, and any other PV selects 0.
    ''' </summary>
    Private Sub KorekciaRozdielu()
        Dim rozdiel As Decimal = Kontacie.Sum(Function(x) x.MaDat - x.Dal)
        Dim strana As eMdDl = CType(If(CInt(PV) <> 0, 0, 1), eMdDl)
        Dim modul As eDennikModul = eDennikModul.Pokladňa
        Dim kolekcia As New XPCollectionSun(CType(Kontacie, XPBaseCollection))
        ' A difference of up to 0.01 either way, zero included, is spread over the existing
        ' entries; a wrapping collection is used for that call. A larger one, such as 0.02, gets
        ' its own difference entry.
        If Math.Abs(rozdiel) <= 0.01 Then
            GeneratorDavkyFS.VyrovnajRozdielNaPolozkach(kolekcia, rozdiel, strana, modul)
        Else
            GeneratorDavkyFS.VytvorRozdielovuPolozku(Kontacie, rozdiel, strana, modul, Nothing, False)
        End If
    End Sub
    ''' <summary>
    ''' Each read clears the entries and creates new tKontacia objects in the session. It returns
    ''' them as built when the global GenDavNezlucovatPolozkyPok setting is on, and otherwise merged
    ''' by GeneratorDavky.DajKontacieSum.
    ''' </summary>
    Public ReadOnly Property GetKontacie As XPCollectionSun(Of tKontacia)
        Get
            Kontacie.RemoveAll()
            VytvorKontaciu(Nothing)
            If DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.GenDavNezlucovatPolozkyPok Then
                Return Kontacie
            Else
                Return GeneratorDavky.DajKontacieSum(Kontacie, False)
            End If
        End Get
    End Property
    ''' <summary>
    ''' All parts of the And chain are evaluated, so a register must be set. Example: a Devizova
    ''' register, zero CM totals, Prijem 12.50 and Kurz 25 give True.
    ''' </summary>
    Public Function JeZavierkovyKR() As Boolean
        Return Pokladna.Devizova And PrijemCM = 0 And VydajCM = 0 And (Prijem <> 0 Or Vydaj <> 0) And Kurz <> 0
    End Function

    ''' <summary>
    ''' The base release runs first, then the UI callback is dropped so the document no longer
    ''' refers to the form.
    ''' </summary>
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        Me.FuncAktualizujUI = Nothing
    End Sub

End Class
