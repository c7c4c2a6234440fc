' Extends the tKarta card with variant handling, variant aggregate columns, PLU fields and setup
' for newly created cards. VariantZapisuj walks the variant catalogs of this card's catalog. For
' each one it either finds the card with that catalog in the same warehouse and copies
' PlatnostKarty to it, or builds a new card from this one through VariantVytvoritPodlaKatalogu.
' The Varianty* properties are XPO persistent aliases: each one either sums a monthly figure over
' the Varianty collection or falls back to the card's own figure, and the yearly ones add the
' twelve monthly aliases. AfterConstruction prepares FIFO data and the introduction date unless
' application logic is switched off.
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

    ''' <summary>
    ''' Kontroluje a ukladá údaje pre varianty (aby niekto nespravil nedopatrením niečo hrozné).
    ''' </summary>
    Public Sub VariantZapisuj()

        ' The whole variant logic depends on the global FenrevelModulyVarianty setting; when it is
        ' off, saving a card never touches other cards.
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty Then Exit Sub
        ' Deleting a card whose catalog is Variant or Sumarny ends here, so no child cards are
        ' created or updated for an object that is being removed.
        If IsDeleted Then
            If Katalog.VariantTyp = tKatalog.eVariantTyp.Variant Or Katalog.VariantTyp = tKatalog.eVariantTyp.Sumarny Then
                Exit Sub
            End If
        End If

        Dim xKarta As tKarta
        Dim xKatalog As tKatalog

        ' Without a catalog there is nothing to match variant cards against, so the rest of the
        ' method needs Katalog to be set.
        If Katalog Is Nothing Then Exit Sub

        ' Ak mení variant aj jeho rodič
        If Katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then
            Katalog.OpravKartaVariantRodic(Nothing, Nothing, Me)
        End If

        ' Ak je zapisovaná karta variantný rodič
        If Katalog.Varianty.Count = 0 Then
            ' A catalog with no variants of its own leaves nothing to reconcile, so a card of a
            ' plain variant catalog normally stops here after the parent fix-up above.
            Exit Sub
        End If
        ' A Sumarny card is kept without a VariantRodic of its own.
        If Katalog.VariantTyp = tKatalog.eVariantTyp.Sumarny Then
            VariantRodic = Nothing
        End If
        ' Each variant catalog ends up with a card in this card's warehouse: an existing one is
        ' updated and a missing one is created, so calling the method again does not add a second
        ' card for the same variant.
        For Each xKatalog In Katalog.Varianty

            ' InTransaction evaluation also sees cards created or changed in this unit of work
            ' that are not yet committed. Because of that, a variant card added earlier in the
            ' same save is found instead of being created twice. The criteria use NameOf, so
            ' renaming Katalog or Sklad keeps the query in step.
            xKarta = Uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({NameOf(Katalog)} = ?) And ({NameOf(Sklad)} = ?)", xKatalog, Sklad))
            If xKarta Is Nothing Then
                VariantVytvoritPodlaKatalogu(xKatalog)
            Else
                ' Only PlatnostKarty is pushed to existing variant cards; other fields of the
                ' child are left as they are.
                VariantAktualizujPodlaKarty(xKarta)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Copies the parent's card validity onto the given child card and nothing else.
    ''' </summary>
    Private Sub VariantAktualizujPodlaKarty(pKartaDieta As tKarta)
        pKartaDieta.PlatnostKarty = PlatnostKarty
    End Sub

    ''' <summary>
    ''' The parameter Katalog shadows the property, so inside this method Katalog is the variant
    ''' catalog, while Me.Katalog is this card's own catalog.
    ''' </summary>
    Private Sub VariantVytvoritPodlaKatalogu(Katalog As tKatalog)
        Dim xKarta As tKarta

        ' The concrete card class is chosen by this card's catalog Charakter, not by the variant
        ' catalog's. For example, a Komis parent always yields tKartaKomis children.
        Select Case Me.Katalog.Charakter
            Case eCharakterKarty.Skladová
                xKarta = New tKartaSkladova(Uow)
            Case eCharakterKarty.Neskladová
                xKarta = New tKartaNeskladova(Uow)
            Case eCharakterKarty.Obal
                xKarta = New tKartaObal(Uow)
            Case eCharakterKarty.Komis
                xKarta = New tKartaKomis(Uow)
            ' Any Charakter not listed falls back to a stock card.
            Case Else
                xKarta = New tKartaSkladova(Uow)
        End Select

        '' Prekopíruje všetko
        xKarta.ImportPropertyFrom(Me, False)
        ' Katalog and Sklad are set after ImportPropertyFrom so the copied values from the parent
        ' are overwritten with the variant catalog and the same warehouse.
        xKarta.Katalog = Katalog
        xKarta.Sklad = Sklad

        ' Vynuluje to, čo varianty nemajú
        xKarta.VynulujKopiu()


        ' The new card is added to this card's Varianty collection, which is the collection the
        ' Varianty* aliases sum over.
        Varianty.Add(xKarta)

    End Sub


    ''' <summary>
    ''' The alias sums Trzba12 over Varianty when the catalog's VariantTyp equals 10, otherwise it
    ''' returns the card's own Trzba12. For example, with VariantTyp 10 and two variants at 100 and
    ''' 50, the result is 150. EvaluateAlias computes the expression, and CDec converts it to
    ''' Decimal.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba12), Trzba12)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba12", "Tržby variantov 12")>
    Public ReadOnly Property VariantyTrzba12 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyTrzba12)))
        End Get
    End Property

    ''' <summary>
    ''' The yearly figure adds the twelve monthly VariantyTrzba aliases, so each month follows the
    ''' same parent-or-own rule as VariantyTrzba12.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("VariantyTrzba01+VariantyTrzba02+VariantyTrzba03+VariantyTrzba04+VariantyTrzba05+VariantyTrzba06+VariantyTrzba07+VariantyTrzba08+VariantyTrzba09+VariantyTrzba10+VariantyTrzba11+VariantyTrzba12")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzbaRok", "Tržby variantov rok")>
    Public ReadOnly Property VariantyTrzbaRok As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyTrzbaRok)))
        End Get
    End Property

    ''' <summary>
    ''' The value comes from DajStlpecZaObdobie, keyed by this property's own name through NameOf,
    ''' so renaming the property changes the key it passes.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza", "Marža variantov *")>
    Public ReadOnly Property VariantyMarza As Decimal
        Get
            VariantyMarza = DajStlpecZaObdobie(NameOf(VariantyMarza))
        End Get
    End Property

    ''' <summary>
    ''' The same iif pattern as the revenue column applies here: Marza01 is summed across Varianty
    ''' when VariantTyp is 10, otherwise the card's own Marza01 is used. The margin columns carry
    ''' OpravnenieStlpca("VidietMarzu"), which the value columns do not.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza01), Marza01)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza01", "Marža variantov 01")>
    Public ReadOnly Property VariantyMarza01 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza01)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza02), Marza02)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza02", "Marža variantov 02")>
    Public ReadOnly Property VariantyMarza02 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza02)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza03), Marza03)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza03", "Marža variantov 03")>
    Public ReadOnly Property VariantyMarza03 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza03)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza04), Marza04)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza04", "Marža variantov 04")>
    Public ReadOnly Property VariantyMarza04 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza04)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza05), Marza05)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza05", "Marža variantov 05")>
    Public ReadOnly Property VariantyMarza05 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza05)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza06), Marza06)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza06", "Marža variantov 06")>
    Public ReadOnly Property VariantyMarza06 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza06)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza07), Marza07)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza07", "Marža variantov 07")>
    Public ReadOnly Property VariantyMarza07 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza07)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza08), Marza08)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza08", "Marža variantov 08")>
    Public ReadOnly Property VariantyMarza08 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza08)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza09), Marza09)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza09", "Marža variantov 09")>
    Public ReadOnly Property VariantyMarza09 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza09)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza10), Marza10)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza10", "Marža variantov 10")>
    Public ReadOnly Property VariantyMarza10 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza10)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza11), Marza11)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza11", "Marža variantov 11")>
    Public ReadOnly Property VariantyMarza11 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza11)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Marza12), Marza12)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarza12", "Marža variantov 12")>
    Public ReadOnly Property VariantyMarza12 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarza12)))
        End Get
    End Property

    ''' <summary>
    ''' Adds VariantyMarza01 through VariantyMarza12. For example, if every month is 10, the year is
    ''' 120.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty"), OpravnenieStlpca("VidietMarzu")>
    <PersistentAlias("VariantyMarza01+VariantyMarza02+VariantyMarza03+VariantyMarza04+VariantyMarza05+VariantyMarza06+VariantyMarza07+VariantyMarza08+VariantyMarza09+VariantyMarza10+VariantyMarza11+VariantyMarza12")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyMarzaRok", "Marža variantov rok")>
    Public ReadOnly Property VariantyMarzaRok As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyMarzaRok)))
        End Get
    End Property

    ''' <summary>
    ''' Like VariantyMarza, this value is fetched through DajStlpecZaObdobie using the property name
    ''' as the key.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota", "Hodnota variantov *")>
    Public ReadOnly Property VariantyA_Hodnota As Decimal
        Get
            VariantyA_Hodnota = DajStlpecZaObdobie(NameOf(VariantyA_Hodnota))
        End Get
    End Property

    ''' <summary>
    ''' Sums A_Hodnota01 over Varianty for VariantTyp 10, otherwise takes the card's own
    ''' A_Hodnota01; months 02 to 12 below repeat this with their own month field.
    ''' </summary>
    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota01), A_Hodnota01)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota01", "Hodnota variantov 01")>
    Public ReadOnly Property VariantyA_Hodnota01 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota01)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota02), A_Hodnota02)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota02", "Hodnota variantov 02")>
    Public ReadOnly Property VariantyA_Hodnota02 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota02)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota03), A_Hodnota03)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota03", "Hodnota variantov 03")>
    Public ReadOnly Property VariantyA_Hodnota03 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota03)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota04), A_Hodnota04)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota04", "Hodnota variantov 04")>
    Public ReadOnly Property VariantyA_Hodnota04 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota04)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota05), A_Hodnota05)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota05", "Hodnota variantov 05")>
    Public ReadOnly Property VariantyA_Hodnota05 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota05)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota06), A_Hodnota06)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota06", "Hodnota variantov 06")>
    Public ReadOnly Property VariantyA_Hodnota06 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota06)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota07), A_Hodnota07)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota07", "Hodnota variantov 07")>
    Public ReadOnly Property VariantyA_Hodnota07 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota07)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota08), A_Hodnota08)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota08", "Hodnota variantov 08")>
    Public ReadOnly Property VariantyA_Hodnota08 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota08)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota09), A_Hodnota09)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota09", "Hodnota variantov 09")>
    Public ReadOnly Property VariantyA_Hodnota09 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota09)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota10), A_Hodnota10)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota10", "Hodnota variantov 10")>
    Public ReadOnly Property VariantyA_Hodnota10 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota10)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota11), A_Hodnota11)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota11", "Hodnota variantov 11")>
    Public ReadOnly Property VariantyA_Hodnota11 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota11)))
        End Get
    End Property

    <ShowInGrid(InGrid.No), GroupField("Varianty")>
    <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(A_Hodnota12), A_Hodnota12)")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyA_Hodnota12", "Hodnota variantov 12")>
    Public ReadOnly Property VariantyA_Hodnota12 As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VariantyA_Hodnota12)))
        End Get
    End Property

    ''' <summary>
    ''' CisloPLU is marked Nekopirovat, unlike NazovPLU below. Its display name resource is looked
    ''' up under tKartaSkladova rather than XpoEcoSunStav.
    ''' </summary>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "CisloPLU", "Číslo PLU")>
    <Nekopirovat>
    Public Property CisloPLU As Integer
        Get
            Return _cisloPLU
        End Get
        Set(value As Integer)
            ' SetPropertyValue stores the value in _cisloPLU and raises XPO change notification,
            ' so the change is tracked by the unit of work.
            SetPropertyValue(Of Integer)(NameOf(CisloPLU), _cisloPLU, value)
        End Set
    End Property

    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "NazovPLU", "Názov PLU")>
    Public Property NazovPLU As String
        Get
            Return _nazovPLU
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(NazovPLU), _nazovPLU, value)
        End Set
    End Property

    ''' <summary>
    ''' Delegates the selling price recalculation to PrepoctyOasis, passing this card and its unit
    ''' of work.
    ''' </summary>
    Public Sub PrepoctyPredajnychCien()
        PrepoctyOasis.PrepocetPredajnychCien(Me, Uow)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional access turns a missing warehouse or catalog into an empty part.
            ' For example, Sklad.Cislo 5 with no catalog gives "5 ".
            Return Sklad?.Cislo & " " & Katalog?.CisloNazov
        End Get
    End Property

    Public Overrides Sub AfterConstruction()
        ' AfterConstruction runs for newly created objects, not for cards loaded from the
        ' database, so the settings below apply only to new cards.
        MyBase.AfterConstruction()
        ' UniqueSkladKatalog is set before the early exit, so it is initialised even when
        ' application logic is switched off.
        UniqueSkladKatalog = ""

        If MyBase.AplikacnaLogikaVypnuta Then Exit Sub

        ' CType throws InvalidCastException if the unit of work's application data is not an
        ' AplikaciaDataEcosun.
        Dim xrAplikaciaDataEcoSun = CType(Uow.AplikaciaData, AplikaciaDataEcosun)

        ' A tKartaFifo is attached only when the global valuation method is FIFO; under other
        ' methods Fifo is left unset here.
        If xrAplikaciaDataEcoSun.Nastavenia.GlobalOasis.MetodaOcenovania = eMetodaOcenovania.FIFO Then
            Fifo = New tKartaFifo(CType(Session, UnitOfWorkEcoSun))
        End If

        ' The introduction date takes the local date and time at the moment the card object is
        ' created.
        DatumZavedenia = Now
    End Sub

End Class
