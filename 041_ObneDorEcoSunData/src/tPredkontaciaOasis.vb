' Stores one import mapping record as a persistent XPO object, keyed by Kod, that tells how to
' pick the account and HS for invoice lines and stock movements. Most targets come as a triple: a
' direct reference, a Pk rule reference and a text Kod field. The public Daj methods resolve a
' target for a tPolFS or tDokladFS line. A direct reference wins; otherwise the Pk rule's Kod
' picks a private resolver that reads the line's stock card, warehouse, card group, catalog group
' or document; otherwise the result is Nothing. OnSaving copies the chosen codes into the Ucet Kod
' text fields before the base save runs.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Predkontacia pre import OASIS
''' </summary>
<Aplikacia(eAplikaciaTyp.Uctovnictvo),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano),
NazovTabulky("Predkontácia OASIS", "Predkontácie OASIS"),
Persistent("tPredkontaciaOasis"),
KeyPropertyForImport(New String() {"Kod"})>
Public Class tPredkontaciaOasis
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared fields belong to the class, not to a record, so one assigned value serves every
    ''' instance.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Each instance built through this constructor registers a new tPredkontaciaOasisValidator
    ''' through ValidatorGlobal.PridajValidator and hands the returned validator to InitValidator,
    ''' so the Kod rules in the validator file apply to this object.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim aV As ValidatorBase = ValidatorGlobal.PridajValidator(New tPredkontaciaOasisValidator)
        InitValidator(aV)
    End Sub

    ''' <summary>
    ''' Group name passed to GroupField on VfpTypDokladu, so that field is shown under this heading.
    ''' </summary>
    Public Const STR_Pomocne As String = "Pomocné"

    ''' <summary>
    ''' The alias is evaluated as a criteria expression: null or empty parts become '' and are
    ''' joined with two spaces. For example, Kod "FA01" with Nazov Nothing gives "FA01  ", and both
    ''' empty give two spaces.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',Kod),'  ',IIf(IsNullOrEmpty(Nazov),'',Nazov))"), _
    ShowInGrid(InGrid.Hide),
    DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(KodNazov), "Kód+Názov")>
    Public ReadOnly Property KodNazov() As String
        Get
            ' EvaluateAlias returns Object, so a Nothing result becomes String.Empty instead of
            ' failing on ToString.
            Dim aKodNazov As Object = EvaluateAlias(NameOf(KodNazov))
            If aKodNazov Is Nothing Then Return String.Empty
            Return aKodNazov.ToString
        End Get
    End Property

    ''' <summary>
    ''' Kod is the import key named in KeyPropertyForImport and is capped at 8 characters by Size.
    ''' The validator rejects it when empty and checks it for duplicates when the object has
    ''' changes.
    ''' </summary>
    <Size(8),
    DevExpress.Xpo.DisplayName("Kód"),
    DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(Kod), "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), _Kod, value)
        End Set
    End Property
    Private _Kod As String

    ''' <summary>
    ''' Capped at 6 characters and grouped under STR_Pomocne; no logic in this class reads it.
    ''' </summary>
    <Size(6),
    DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(VfpTypDokladu), "VFP typ dokladu"),
    GroupField(STR_Pomocne)>
    Public Property VfpTypDokladu() As String
        Get
            Return _vfpTypDokladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VfpTypDokladu), _vfpTypDokladu, value)
        End Set
    End Property
    Private _vfpTypDokladu As String

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property
    Private _nazov As String

    ''' <summary>
    ''' Indexed in the database and capped at 10 characters.
    ''' </summary>
    <Size(10), Indexed(),
    DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(TypDokladu), "Typ dokladu")>
    Public Property TypDokladu() As String
        Get
            Return _typDokladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TypDokladu), _typDokladu, value)
        End Set
    End Property
    Private _typDokladu As String

    ''' <summary>
    ''' This record's own movement type. DajUcetSX does not read it; it checks the Tpoh of the
    ''' line's document instead.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(Tpoh), "Typ pohybu")>
    Public Property Tpoh() As eTpoh
        Get
            Return _Tpoh
        End Get
        Set(ByVal value As eTpoh)
            SetPropertyValue(NameOf(Tpoh), _Tpoh, value)
        End Set
    End Property
    Private _Tpoh As eTpoh

    ''' <summary>
    ''' The database column is TypSklKarty, so renaming the property does not rename the column.
    ''' </summary>
    <Persistent("TypSklKarty"),
    DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(TypKarty), "Typ karty")>
    Public Property TypKarty As eTypKarty
        Get
            Return _typKarty
        End Get
        Set(ByVal value As eTypKarty)
            SetPropertyValue(NameOf(TypKarty), _typKarty, value)
        End Set
    End Property
    Private _typKarty As eTypKarty

    <Nekopirovat>
    Public Property Nemenit() As Boolean
        Get
            Return _nemenit
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Nemenit), _nemenit, value)
        End Set
    End Property
    Private _nemenit As Boolean

    ''' <summary>
    ''' Rule used only when UcetFaPol is Nothing. Its Kod selects a resolver in DajUcetPodlaPk, for
    ''' example "TV" leads to DajUcetTV.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetFaPolPk), "Účet FA pol.Pk")>
    Public Property UcetFaPolPk() As tPredkontUcet
        Get
            Return _ucetFaPolPk
        End Get
        Set(ByVal value As tPredkontUcet)
            SetPropertyValue(NameOf(UcetFaPolPk), _ucetFaPolPk, value)
        End Set
    End Property
    Private _ucetFaPolPk As tPredkontUcet

    ''' <summary>
    ''' A direct account that takes precedence over UcetFaPolPk both in DajUcetFaPol and when
    ''' OnSaving fills UcetFaPolKod.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetFaPol), "Účet FA pol.")>
    Public Property UcetFaPol() As tUcetAnalytika
        Get
            Return _ucetFaPol
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetFaPol), _ucetFaPol, value)
        End Set
    End Property
    Private _ucetFaPol As tUcetAnalytika

    ''' <summary>
    ''' Filled by OnSaving from UcetFaPolPk.Kod, then overwritten by UcetFaPol.Ucet when that is
    ''' also set. If both are Nothing, the previous text stays.
    ''' </summary>
    <Size(100)>
    Public Property UcetFaPolKod() As String
        Get
            Return _UcetFaPolKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UcetFaPolKod), _UcetFaPolKod, value)
        End Set
    End Property
    Private _UcetFaPolKod As String

    ''' <summary>
    ''' HS rule used only when HsFaPol is Nothing. Its Kod is looked up in DajHsPodlaPk, where only
    ''' HH, TH, SH and KH give a value.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsFaPolPk), "Hs FA pol.Pk")>
    Public Property HsFaPolPk() As tPredkontHs
        Get
            Return _hsFaPolPk
        End Get
        Set(ByVal value As tPredkontHs)
            SetPropertyValue(NameOf(HsFaPolPk), _hsFaPolPk, value)
        End Set
    End Property
    Private _hsFaPolPk As tPredkontHs

    ''' <summary>
    ''' A direct HS that wins over HsFaPolPk in both DajHsFaPol overloads.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsFaPol), "Hs FA pol.")>
    Public Property HsFaPol() As tHS
        Get
            Return _hsFaPol
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HsFaPol), _hsFaPol, value)
        End Set
    End Property
    Private _hsFaPol As tHS

    ''' <summary>
    ''' OnSaving does not write this field, so it holds only what is assigned to it directly.
    ''' </summary>
    <Size(20)>
    Public Property HSFaPolKod() As String
        Get
            Return _HSFaPolKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(HSFaPolKod), _HSFaPolKod, value)
        End Set
    End Property
    Private _HSFaPolKod As String

    '==============================================================================SKLADY==========================

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(DruhUctDokladuSklad), "Druh účtovného dokladu - sklad"),
    Persistent("DruhUctoDokladuSklad")>
    Public Property DruhUctDokladuSklad() As tDruhUctDokladu
        Get
            ' The column name in the Persistent attribute differs from the property name, so
            ' queries against the raw table must use the column name.
            Return _druhUctDokladuSklad
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhUctDokladuSklad), _druhUctDokladuSklad, value)
        End Set
    End Property
    Private _druhUctDokladuSklad As tDruhUctDokladu

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetSkladMdPk), "Účet sklad MD Pk")>
    Public Property UcetSkladMdPk() As tPredkontUcet
        Get
            ' Warehouse MD account rule, consulted by DajUcetSkladMd only when UcetSkladMd is
            ' Nothing.
            Return _ucetSkladMdPk
        End Get
        Set(ByVal value As tPredkontUcet)
            SetPropertyValue(NameOf(UcetSkladMdPk), _ucetSkladMdPk, value)
        End Set
    End Property
    Private _ucetSkladMdPk As tPredkontUcet

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetSkladMd), "Účet sklad MD")>
    Public Property UcetSkladMd() As tUcetAnalytika
        Get
            ' A direct warehouse MD account that wins over UcetSkladMdPk in resolution and in
            ' OnSaving.
            Return _ucetSkladMd
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSkladMd), _ucetSkladMd, value)
        End Set
    End Property
    Private _ucetSkladMd As tUcetAnalytika

    <Size(100)>
    Public Property UcetSkladMdKod() As String
        Get
            ' Set in OnSaving from the Pk code, then from UcetSkladMd.Ucet when present. The last
            ' non-Nothing source wins.
            Return _UcetSkladMdKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UcetSkladMdKod), _UcetSkladMdKod, value)
        End Set
    End Property
    Private _UcetSkladMdKod As String

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsSkladMdPk), "HS sklad MD Pk")>
    Public Property HsSkladMdPk() As tPredkontHs
        Get
            ' HS rule for warehouse MD, used by DajHsSkladMd when HsSkladMd is Nothing.
            Return _hsSkladMdPk
        End Get
        Set(ByVal value As tPredkontHs)
            SetPropertyValue(NameOf(HsSkladMdPk), _hsSkladMdPk, value)
        End Set
    End Property
    Private _hsSkladMdPk As tPredkontHs

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsSkladMd), "HS sklad MD")>
    Public Property HsSkladMd() As tHS
        Get
            Return _hsSkladMd
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HsSkladMd), _hsSkladMd, value)
        End Set
    End Property
    Private _hsSkladMd As tHS

    <Size(20)>
    Public Property HSSkladMdKod() As String
        Get
            ' Like the other HS code fields, it is not refreshed by OnSaving.
            Return _HSSkladMdKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(HSSkladMdKod), _HSSkladMdKod, value)
        End Set
    End Property
    Private _HSSkladMdKod As String

    '==================================SklDl================================

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetSkladDlPk), "Účet sklad DL Pk")>
    Public Property UcetSkladDlPk() As tPredkontUcet
        Get
            ' DL account rule, used by DajUcetSkladDl when UcetSkladDl is Nothing.
            Return _ucetSkladDlPk
        End Get
        Set(ByVal value As tPredkontUcet)
            SetPropertyValue(NameOf(UcetSkladDlPk), _ucetSkladDlPk, value)
        End Set
    End Property
    Private _ucetSkladDlPk As tPredkontUcet

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetSkladDl), "Účet sklad DL")>
    Public Property UcetSkladDl() As tUcetAnalytika
        Get
            Return _ucetSkladDl
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSkladDl), _ucetSkladDl, value)
        End Set
    End Property
    Private _ucetSkladDl As tUcetAnalytika

    <Size(100)>
    Public Property UcetSkladDlKod() As String
        Get
            ' OnSaving fills it in the same order as the other Ucet Kod fields: Pk code first,
            ' then the direct account's Ucet.
            Return _UcetSkladDlKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UcetSkladDlKod), _UcetSkladDlKod, value)
        End Set
    End Property
    Private _UcetSkladDlKod As String

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsSkladDlPk), "Hs sklad DL Pk")>
    Public Property HsSkladDlPk() As tPredkontHs
        Get
            ' HS rule for DL, used by DajHsSkladDl when HsSkladDl is Nothing.
            Return _hsSkladDlPk
        End Get
        Set(ByVal value As tPredkontHs)
            SetPropertyValue(NameOf(HsSkladDlPk), _hsSkladDlPk, value)
        End Set
    End Property
    Private _hsSkladDlPk As tPredkontHs

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(HsSkladDl), "Hs sklad DL")>
    Public Property HsSkladDl() As tHS
        Get
            Return _hsSkladDl
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HsSkladDl), _hsSkladDl, value)
        End Set
    End Property
    Private _hsSkladDl As tHS

    <Size(20)>
    Public Property HsSkladDlKod() As String
        Get
            Return _HsSkladDlKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(HsSkladDlKod), _HsSkladDlKod, value)
        End Set
    End Property
    Private _HsSkladDlKod As String

    '===========KOMIS

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(DruhUctDokladuKomis), "Druh účtovného dokladu komis")>
    Public Property DruhUctDokladuKomis() As tDruhUctDokladu
        Get
            ' The komis fields have no Pk rule, Kod companion or Daj resolver in this class; they
            ' are plain references.
            Return _druhUctDokladuKomis
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhUctDokladuKomis), _druhUctDokladuKomis, value)
        End Set
    End Property
    Private _druhUctDokladuKomis As tDruhUctDokladu

    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetKomisObstaranie), "Účet komis obstaranie")>
    Public Property UcetKomisObstaranie() As tUcetAnalytika
        Get
            Return _ucetKomisObstaranie
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetKomisObstaranie), _ucetKomisObstaranie, value)
        End Set
    End Property
    Private _ucetKomisObstaranie As tUcetAnalytika


    <DXDisplayName(GetType(tPredkontaciaOasis), "EcoSunDataRes", NameOf(UcetKomisPrijem), "Účet komis príjem")>
    Public Property UcetKomisPrijem() As tUcetAnalytika
        Get
            Return _ucetKomisPrijem
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetKomisPrijem), _ucetKomisPrijem, value)
        End Set
    End Property
    Private _ucetKomisPrijem As tUcetAnalytika

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' VB string concatenation treats Nothing as empty, so Kod "A1" with Nazov Nothing
            ' gives "A1 ". This uses one space, while KodNazov uses two.
            Return Kod & " " & Nazov
        End Get
    End Property

    ''' <summary>
    ''' Resolves the invoice line account with direct-then-rule precedence. The other Daj methods
    ''' below follow the same pattern for their own field pairs.
    ''' </summary>
    Public Function DajUcetFaPol(pol As tPolFS) As tUcetAnalytika
        Return DajUcet(UcetFaPol, UcetFaPolPk, pol)
    End Function

    Public Function DajHsFaPol(pol As tPolFS) As tHS
        Return DajHS(HsFaPol, HsFaPolPk, pol)
    End Function

    Public Function DajUcetSkladMd(pol As tPolFS) As tUcetAnalytika
        Return DajUcet(UcetSkladMd, UcetSkladMdPk, pol)
    End Function

    Public Function DajHsSkladMd(pol As tPolFS) As tHS
        Return DajHS(HsSkladMd, HsSkladMdPk, pol)
    End Function

    Public Function DajUcetSkladDl(pol As tPolFS) As tUcetAnalytika
        Return DajUcet(UcetSkladDl, UcetSkladDlPk, pol)
    End Function

    Public Function DajHsSkladDl(pol As tPolFS) As tHS
        Return DajHS(HsSkladDl, HsSkladDlPk, pol)
    End Function

    ''' <summary>
    ''' The document overload can resolve a rule only through HH, because the document version of
    ''' DajHsPodlaPk handles no other code.
    ''' </summary>
    Public Function DajHsFaPol(dok As tDokladFS) As tHS
        Return DajHS(HsFaPol, HsFaPolPk, dok)
    End Function

    ''' <summary>
    ''' Precedence order: a direct account, then the rule, then Nothing. A set direct account makes
    ''' the rule irrelevant even if the rule would give a different account.
    ''' </summary>
    Private Function DajUcet(ucet As tUcetAnalytika, UcetPk As tPredkontUcet, pol As tPolFS) As tUcetAnalytika
        If ucet IsNot Nothing Then Return ucet
        If UcetPk IsNot Nothing Then Return DajUcetPodlaPk(UcetPk, pol)
        Return Nothing
    End Function

    Private Function DajHS(HS As tHS, HsPk As tPredkontHs, pol As tPolFS) As tHS
        If HS IsNot Nothing Then Return HS
        If HsPk IsNot Nothing Then Return DajHsPodlaPk(HsPk, pol)
        Return Nothing
    End Function

    Private Function DajHS(HS As tHS, HsPk As tPredkontHs, dok As tDokladFS) As tHS
        If HS IsNot Nothing Then Return HS
        If HsPk IsNot Nothing Then Return DajHsPodlaPk(HsPk, dok)
        Return Nothing
    End Function

    ''' <summary>
    ''' Dispatches on the rule's Kod by first letter. T reads the card group or catalog group, S
    ''' reads the card's warehouse (S1–S4 read its numbered accounts), and K reads the stock card
    ''' itself. The second letter picks the account kind. SX is special and reads the card according
    ''' to the document's Tpoh.
    ''' </summary>
    Private Function DajUcetPodlaPk(pku As tPredkontUcet, pol As tPolFS) As tUcetAnalytika
        Select Case pku.Kod
            Case "SX"
                Return DajUcetSX(pol)
            Case "TV"
                Return DajUcetTV(pol)
            Case "SV"
                Return DajUcetSV(pol)
            Case "KV"
                Return DajUcetKV(pol)
            Case "TN"
                Return DajUcetTN(pol)
            Case "SN"
                Return DajUcetSN(pol)
            Case "KN"
                Return DajUcetKN(pol)
            Case "TO"
                Return DajUcetTO(pol)
            Case "SO"
                Return DajUcetSO(pol)
            Case "KO"
                Return DajUcetKO(pol)
            Case "TT"
                Return DajUcetTT(pol)
            Case "ST"
                Return DajUcetST(pol)
            Case "KT"
                Return DajUcetKT(pol)
            Case "S1"
                Return DajUcetS1(pol)
            Case "S2"
                Return DajUcetS2(pol)
            Case "S3"
                Return DajUcetS3(pol)
            Case "S4"
                Return DajUcetS4(pol)
            Case "-"
                ' "-" and any unlisted code both give Nothing, so a rule with an unknown Kod
                ' quietly leaves the account empty.
                Return Nothing
        End Select
        Return Nothing
    End Function

    Private Function DajHsPodlaPk(pku As tPredkontHs, pol As tPolFS) As tHS
        ' HH reads the document's HS, TH reads the group HS, SH reads the warehouse HS and KH
        ' reads the card HS; any other code gives Nothing.
        Select Case pku.Kod
            Case "HH"
                Return DajHsHH(pol)
            Case "TH"
                Return DajHsTH(pol)
            Case "SH"
                Return DajHsSH(pol)
            Case "KH"
                Return DajHsKH(pol)
            Case "-"
                Return Nothing
        End Select
        Return Nothing
    End Function

    Private Function DajHsPodlaPk(pku As tPredkontHs, dok As tDokladFS) As tHS
        Select Case pku.Kod
            Case "HH"
                Return DajHsHH(dok)
            Case "-"
                Return Nothing
        End Select
        Return Nothing
    End Function

    'Vratenie pozastaveneho vyrobku
    Private Function DajUcetSX(pol As tPolFS) As tUcetAnalytika
        ' The document type decides the card account. For a document with Tpoh VE, the line gets
        ' the card's UcetVynosovy; for any other value it gets UcetNeskladovy.
        If pol.DokladFS.Tpoh = eTpoh.VE Then
            Return pol?.SkladKarta?.UcetVynosovy
        Else
            Return pol?.SkladKarta?.UcetNeskladovy
        End If
    End Function

    'Vrateny tovar
    Private Function DajUcetTV(pol As tPolFS) As tUcetAnalytika
        ' The card's own group is used only when both flags are exactly True. A Nothing from the
        ' null-conditional chain is not True, so it falls to the catalog group. For example, a
        ' card with NeviazaneTovaroveSkupiny True in a warehouse with Neviazany False takes the
        ' catalog group's UcetTrzieb.
        If pol?.SkladKarta?.NeviazaneTovaroveSkupiny = True AndAlso pol?.SkladKarta?.Sklad?.Neviazany = True Then
            Return pol?.SkladKarta?.KartaSkupina?.UcetTrzieb
        Else
            Return pol?.SkladKarta?.Katalog?.KartaSkupina?.UcetTrzieb
        End If
    End Function

    'Vyradenie polotovaru
    Private Function DajUcetSV(pol As tPolFS) As tUcetAnalytika
        ' Any missing link in the chain (line, card or warehouse) makes the result Nothing instead
        ' of raising.
        Return pol?.SkladKarta?.Sklad?.UcetVynosovy
    End Function

    'Vyradenie vyrobku
    Private Function DajUcetKV(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.UcetVynosovy
    End Function

    'Vrateny odpis tovaru
    Private Function DajUcetTN(pol As tPolFS) As tUcetAnalytika
        ' Same group-or-catalog choice as DajUcetTV, but it returns the cost account.
        If pol?.SkladKarta?.NeviazaneTovaroveSkupiny = True AndAlso pol?.SkladKarta?.Sklad?.Neviazany = True Then
            Return pol?.SkladKarta?.KartaSkupina?.UcetNakladovy
        Else
            Return pol?.SkladKarta?.Katalog?.KartaSkupina?.UcetNakladovy
        End If
    End Function

    'Odpis polotovaru
    Private Function DajUcetSN(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.UcetNakladovy
    End Function

    'Odpis vyrobku
    Private Function DajUcetKN(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.UcetNakladovy
    End Function

    'Obratenie pozastaveneho na obstaranie
    Private Function DajUcetTO(pol As tPolFS) As tUcetAnalytika
        ' Same choice again, returning the acquisition account.
        If pol?.SkladKarta?.NeviazaneTovaroveSkupiny = True AndAlso pol?.SkladKarta?.Sklad?.Neviazany = True Then
            Return pol?.SkladKarta?.KartaSkupina?.UcetObstarania
        Else
            Return pol?.SkladKarta?.Katalog?.KartaSkupina?.UcetObstarania
        End If
    End Function

    'Obratenie polotovaru z vyroby na sklad
    Private Function DajUcetSO(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.UcetObstarania
    End Function

    'Obratenie vyrobku z vyroby na sklad
    Private Function DajUcetKO(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.UcetObstarania
    End Function

    'Prevod z pozastaveneho na tovar
    Private Function DajUcetTT(pol As tPolFS) As tUcetAnalytika
        ' Same choice, returning the stock account.
        If pol?.SkladKarta?.NeviazaneTovaroveSkupiny = True AndAlso pol?.SkladKarta?.Sklad?.Neviazany = True Then
            Return pol?.SkladKarta?.KartaSkupina?.UcetSkladovy
        Else
            Return pol?.SkladKarta?.Katalog?.KartaSkupina?.UcetSkladovy
        End If
    End Function

    'Prevod polot z vyroby do vyrobkov
    Private Function DajUcetST(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.UcetSkladovy
    End Function

    'Prevod vyrobku vo vyrobe
    Private Function DajUcetKT(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.UcetSkladovy
    End Function

    'Prevod materialu z medziskladu
    Private Function DajUcetS1(pol As tPolFS) As tUcetAnalytika
        ' S1 to S4 map one to one onto the warehouse's Ucet1 to Ucet4.
        Return pol?.SkladKarta?.Sklad?.Ucet1
    End Function

    'Uctovanie polotovarov
    Private Function DajUcetS2(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.Ucet2
    End Function

    'Uctovanie vyrobkov
    Private Function DajUcetS3(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.Ucet3
    End Function

    Private Function DajUcetS4(pol As tPolFS) As tUcetAnalytika
        Return pol?.SkladKarta?.Sklad?.Ucet4
    End Function


    ''' <summary>
    ''' The HS comes from the line's parent document, not from the stock card.
    ''' </summary>
    Private Function DajHsHH(pol As tPolFS) As tHS
        Return pol?.DokladFS?.HS
    End Function

    Private Function DajHsHH(dok As tDokladFS) As tHS
        Return dok?.HS
    End Function

    Private Function DajHsTH(pol As tPolFS) As tHS
        ' Uses the same both-flags-True test as the T account resolvers to choose between the card
        ' group HS and the catalog group HS.
        If pol?.SkladKarta?.NeviazaneTovaroveSkupiny = True AndAlso pol?.SkladKarta?.Sklad?.Neviazany = True Then
            Return pol?.SkladKarta?.KartaSkupina?.HS
        Else
            Return pol?.SkladKarta?.Katalog?.KartaSkupina?.HS
        End If
    End Function

    Private Function DajHsSH(pol As tPolFS) As tHS
        Return pol?.SkladKarta?.Sklad?.HS
    End Function

    Private Function DajHsKH(pol As tPolFS) As tHS
        Return pol?.SkladKarta?.HS
    End Function

    Protected Overrides Sub OnSaving()
        ' Order matters: the Pk code is written first, then overwritten by the direct account's
        ' Ucet, so the stored text matches the one the Daj methods would prefer.
        If UcetFaPolPk IsNot Nothing Then UcetFaPolKod = UcetFaPolPk.Kod
        If UcetFaPol IsNot Nothing Then UcetFaPolKod = UcetFaPol.Ucet

        If UcetSkladMdPk IsNot Nothing Then UcetSkladMdKod = UcetSkladMdPk.Kod
        If UcetSkladMd IsNot Nothing Then UcetSkladMdKod = UcetSkladMd.Ucet

        If UcetSkladDlPk IsNot Nothing Then UcetSkladDlKod = UcetSkladDlPk.Kod
        If UcetSkladDl IsNot Nothing Then UcetSkladDlKod = UcetSkladDl.Ucet

        ' Runs after the code fields are set, so the base save logic already sees the updated
        ' values.
        MyBase.OnSaving()
    End Sub
End Class
