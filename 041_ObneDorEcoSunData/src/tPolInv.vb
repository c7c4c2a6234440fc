' Defines an inventory item and its validator. tPolInvValidator registers one rule that rejects a
' negative Prijem as a critical error. tPolInv ties each item to a tDokladInventura, maps the base
' class's generic document accessors onto it and has no parent item. On its first save it records
' the card's current stock in PrijemPredNulovanim_mj, so an alias can compare the counted quantity
' with that figure.
Imports System.Web.UI
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tPolInvValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' The rule is registered after the base Init, together with this validator as its owner.
        PridajPravidlo(New ValidaciaPrijem, Me)
    End Sub

    Private Class ValidaciaPrijem : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "Prijem"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Počet kusov musí byť rovný alebo vačšií ako 0"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Message and severity are reset on every call, before the value is checked.
            NastavDefaultChybu()
            ' The cast means this rule may only be run against tPolInv objects.
            Dim polInv As tPolInv = CType(BussinessObjekt, tPolInv)

            ' Zero passes; only values below 0, such as -1, fail.
            If polInv.Prijem < 0 Then Return False

            Return True
        End Function

    End Class

End Class

''' <summary>
''' Inventúrna položka
''' </summary>
''' <remarks>
''' Buď od nuly v prípade polôžky skladovej karty alebo aktuálne stav výpočítaný hodnotou prijmu z inventúry a existujúcich pohybov na karte
''' </remarks>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.EcoSun)>
<ObneDor.Fw.Data.NazovTabulky("Inventúrna položka", "Inventúrne položky")> _
Public Class tPolInv : Inherits tPol

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <System.ComponentModel.DXDisplayName(GetType(tPolInv), "EcoSunDataRes", "DokladInventura", "Doklad Inventúra"), Association("polInv-dokladInv"), ObneDor.Fw.Data.GroupField("Doklad")> _
    Public Property DokladInventura() As tDokladInventura
        Get
            Return _DokladInv
        End Get
        Set(ByVal Value As tDokladInventura)
            SetPropertyValue("DokladInventura", _DokladInv, Value)
        End Set
    End Property
    Private _DokladInv As tDokladInventura

    ''' <summary>
    ''' Unlike the CP/CD item, the average price is found through SkladKarta.Katalog and the
    ''' inventory document's ObdobieMesiac, and it is 0 when no card is set.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,Custom('PriemCena',DokladInventura.ObdobieMesiac,SkladKarta.Katalog,SkladKarta.Katalog.CenaPriem00))")> _
    <System.ComponentModel.DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "PriemernaCena", "Priem.cena")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")> _
    Public ReadOnly Property PriemernaCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("PriemernaCena"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Example: 3 + 0 units at 4.50 give 13.50.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,(Prijem_mj+Vydaj_mj)*PriemernaCena)")> _
    <System.ComponentModel.DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "SpoluPriemCena", "Spolu priem.cena")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")> _
    Public ReadOnly Property SpoluPriemCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluPriemCena"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Counted quantity minus stock before zeroing, e.g. 8 counted against 10 recorded gives -2.
    ''' </summary>
    <PersistentAlias("(Prijem_mj+Vydaj_mj)-PrijemPredNulovanim_mj")> _
    <System.ComponentModel.DXDisplayName(GetType(tPolFS), "EcoSunDataRes", "RozdielPrijem_PrijemPredNulovanim", "Rozdiel Príjem - Príjem pred nulovaním")> _
    <ObneDor.Fw.Data.GroupField("Príjem a výdaj")> _
    Public ReadOnly Property RozdielPrijem_PrijemPredNulovanim() As Decimal
        Get
            Return DirectCast(EvaluateAlias("RozdielPrijem_PrijemPredNulovanim"), Decimal)
        End Get
    End Property

    Public Overrides ReadOnly Property DokladFenrevel As tDoklad
        Get
            ' DokladFenrevel and DokladFenrevelShop both return the same inventory document.
            Return DokladInventura
        End Get
    End Property

    Public Overrides ReadOnly Property DokladFenrevelShop As tDokladFenrevelShop
        Get
            Return DokladInventura
        End Get
    End Property

    ''' <summary>
    ''' Always Nothing, matching the empty SetObalPolozkaBase below.
    ''' </summary>
    Public Overrides ReadOnly Property ObalPolozkaBase As tPol
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The cast accepts only a tDokladInventura; any other document raises InvalidCastException.
    ''' </summary>
    Public Overrides Sub SetDokladFenrevel(lDokladFenrevel As tDoklad)
        SetDokladValue("DokladFenrevel", DokladInventura, CType(lDokladFenrevel, tDokladInventura))
    End Sub

    Public Overrides Sub SetDokladFenrevelShop(lDokladFenrevelShop As tDokladFenrevelShop)
        SetDokladValue("DokladFenrevelShop", DokladInventura, CType(lDokladFenrevelShop, tDokladInventura))
    End Sub

    Public Overrides Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)
        'Na inventúre sa nepracuje s nadradenou položkou.
    End Sub


    Protected Overrides Sub OnSaving()
        ' The base save logic runs first, then the stock is recorded.
        MyBase.OnSaving()

        ' NovyZaznam limits the recording to the first save, so later saves keep the original
        ' figure even if the card's stock changes.
        If (NovyZaznam) Then
            If SkladKarta IsNot Nothing Then
                'V prípade nového záznamu pri zadaní položky, nastaví sa ako príjem pred nulovaním aktuálny stav skladovej karty
                PrijemPredNulovanim_mj = SkladKarta.Stav
            End If
        End If

    End Sub

End Class
