' Defines the customer-card type catalog with its discount settings, the group entries aggregated
' under each type, and the validators for the card type, the group entry and the customer card
' itself. A group entry stores a group only as a Guid and, while application logic is on,
' refreshes its display text from the matching tKartaSkupina whenever that Guid changes. The
' type's ObratovaZlava and Skupiny rules read the shop-wide ZlavaZakaznickeKartyTyp setting, so
' the same record can pass or fail depending on that global setting. Each class registers its
' validator in the constructor through ValidatorGlobal.PridajValidator and InitValidator.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.PopisAVsetkyVazby)>
<NazovTabulky("Typ zákazníckej karty", "Typy zákazníckych kariet")>
Public Class tZakaznickaKartaTyp
    Inherits XpoEcoSun

    ''' <summary>
    ''' Members start at 1, so a new type whose TypZlavy was never set holds 0, which matches no
    ''' member.
    ''' </summary>
    Public Enum eTypZlavy
        <Description("Okamžitá zľava")> Okamzita = 1
        <Description("Okamžitá zľava definovaná obratom")> OkamzitaObratova = 2
    End Enum

    ''' <summary>
    ''' Shared, non-persistent Type slots, one per class and never stored in the database.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
    Private _popis As String
    Private _percento As Decimal
    Private _limit As Decimal
    Private _kvantum As Integer
    Private _cenovaHladina As eCenoveHladiny
    Private _obratovaZlava As tZlavaObratova
    Private _typZlavy As eTypZlavy
    Private _VypnutTlac As Boolean


    ''' <summary>
    ''' Registers a new tZakaznickaKartaTypValidator, which adds the Popis, ObratovaZlava and
    ''' Skupiny rules in that order.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tZakaznickaKartaTypValidator))
    End Sub
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Popis), _popis, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "Percento", "Percento okamžitej zľavy")>
    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Percento), _percento, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "Limit", "Mesačný limit")>
    Public Property Limit As Decimal
        Get
            Return _limit
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Limit), _limit, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "Kvantum", "Kvantum zľavy")>
    Public Property Kvantum As Integer
        Get
            Return _kvantum
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Kvantum), _kvantum, value)
        End Set
    End Property
    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "CenovaHladina", "Cenová hladina okamžitej zľavy")>
    Public Property CenovaHladina As eCenoveHladiny
        Get
            Return _cenovaHladina
        End Get
        Set(value As eCenoveHladiny)
            SetPropertyValue(NameOf(CenovaHladina), _cenovaHladina, value)
        End Set
    End Property

    ''' <summary>
    ''' Whether this reference must be filled is decided by ValidaciaObratovaZlava, based on the
    ''' global setting and on TypZlavy.
    ''' </summary>
    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "ObratovaZlava", "Obratová zľava")>
    Public Property ObratovaZlava As tZlavaObratova
        Get
            Return _obratovaZlava
        End Get
        Set(value As tZlavaObratova)
            SetPropertyValue(NameOf(ObratovaZlava), _obratovaZlava, value)
        End Set
    End Property

    ''' <summary>
    ''' Read by ValidaciaObratovaZlava only when the global setting is PodlaTypuKarty.
    ''' </summary>
    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "TypZlavy", "Typ zľavy")>
    Public Property TypZlavy As eTypZlavy
        Get
            Return _typZlavy
        End Get
        Set(value As eTypZlavy)
            SetPropertyValue(NameOf(TypZlavy), _typZlavy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaTyp), "EcoSunDataRes", "VypnutTlac", "Netlačiť na bločku")>
    Public Property VypnutTlac As Boolean
        Get
            Return _VypnutTlac
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VypnutTlac), _VypnutTlac, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the group entries part of the type, so they are deleted with it. The
    ''' association name must match the one on tZakaznickaKartaTypSkupina.ZakaznickaKartaTyp.
    ''' GetCollection's result is cast to XPCollectionSun.
    ''' </summary>
    <Aggregated, Association("ZakaznickaKartaTyp-Skupiny", GetType(tZakaznickaKartaTypSkupina))>
    Public Overridable ReadOnly Property Skupiny() As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Skupiny)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The description serves as the type's log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Popis
        End Get
    End Property
End Class

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.PopisAVsetkyVazby)>
<NazovTabulky("Skupina na type zákazníckej karty", "Skupiny na typoch zákazníckych kariet")>
Public Class tZakaznickaKartaTypSkupina
    Inherits XpoEcoSun

    ''' <summary>
    ''' Okamzita is 0, so a newly created group entry is immediate until Typ is set.
    ''' </summary>
    Public Enum eTypSkupina
        <Description("Okamžitá")> Okamzita = 0
        <Description("Kumulovaná")> Kumulovana = 1
    End Enum

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
    Private _zakaznickaKartaTyp As tZakaznickaKartaTyp
    ''' <summary>
    ''' Despite the _tovar names, these two fields back SkupinaOid and SkupinaStr.
    ''' </summary>
    Private _tovarOid As Guid
    Private _tovarStr As String
    Private _typ As eTypSkupina
    Private _percento As Decimal

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tZakaznickaKartaTypSkupinaValidator))
    End Sub

    <DXDisplayName(GetType(tZakaznickaKartaTypSkupina), "EcoSunDataRes", "ZakaznickaKartaTyp", "Typ zákazníckej karty")>
    <Association("ZakaznickaKartaTyp-Skupiny")> Public Property ZakaznickaKartaTyp As tZakaznickaKartaTyp
        Get
            Return _zakaznickaKartaTyp
        End Get
        Set(ByVal value As tZakaznickaKartaTyp)
            SetPropertyValue(NameOf(ZakaznickaKartaTyp), _zakaznickaKartaTyp, value)
        End Set
    End Property
    ''' <summary>
    ''' The group is kept as an indexed Guid instead of an association; SkupinaStr holds its
    ''' readable text, filled in by AktualizujNazovSkupiny.
    ''' </summary>
    <Indexed()>
    Public Property SkupinaOid As Guid
        Get
            Return _tovarOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(SkupinaOid), _tovarOid, value)
        End Set
    End Property
    <DXDisplayName(GetType(tZakaznickaKartaTypSkupina), "EcoSunDataRes", "SkupinaStr", "Skupina")>
    Public Property SkupinaStr As String
        Get
            Return _tovarStr
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SkupinaStr), _tovarStr, value)
        End Set
    End Property
    <DXDisplayName(GetType(tZakaznickaKartaTypSkupina), "EcoSunDataRes", "Typ", "Typ zľavy")>
    Public Property Typ As eTypSkupina
        Get
            Return _typ
        End Get
        Set(value As eTypSkupina)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaTypSkupina), "EcoSunDataRes", "Percento", "% zľavy")>
    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Percento), _percento, value)
        End Set
    End Property

    ''' <summary>
    ''' When AplikacnaLogikaVypnuta is True, only the base handler runs and SkupinaStr is not
    ''' refreshed. Otherwise a SkupinaOid change refreshes SkupinaStr and calls EndEdit before the
    ''' base notification for SkupinaOid. Setting SkupinaStr re-enters this method with propertyName
    ''' SkupinaStr, which matches no case and only reaches the base call.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta = True Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        Select Case propertyName
            Case NameOf(SkupinaOid)
                AktualizujNazovSkupiny()
                EndEdit()
        End Select
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Guid.Empty gives an empty string. Otherwise the Oid is looked up as a tKartaSkupina in Uow;
    ''' if no object is found, or its KodPopis is Nothing, the ?. and If fall back to String.Empty.
    ''' Only a found group with text sets its KodPopis.
    ''' </summary>
    Private Sub AktualizujNazovSkupiny()
        If SkupinaOid.IsEmpty Then
            SkupinaStr = String.Empty
        Else
            Dim _ret As tKartaSkupina = Uow.FindObjectByOid(Of tKartaSkupina)(SkupinaOid, False)
            SkupinaStr = If(_ret?.KodPopis, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Group entries contribute no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' Validator for group entries, with one critical rule requiring a group.
''' </summary>
Public Class tZakaznickaKartaTypSkupinaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaSkupina, Me)
    End Sub


    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' The literal "SkupinaOid" must be kept in step with the property name if it is
            ' renamed.
            Me.PropertyName = "SkupinaOid"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Skupina musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _skupina As tZakaznickaKartaTypSkupina = CType(BussinessObjekt, tZakaznickaKartaTypSkupina)
            NastavDefaultChybu()
            ' An entry whose SkupinaOid IsEmpty fails; the Guid is not checked against any
            ' existing tKartaSkupina here.
            If _skupina.SkupinaOid.IsEmpty Then
                Return False
            End If
            Return True
        End Function
    End Class
End Class

''' <summary>
''' Validator for tZakaznickaKartaTyp; the rules are added in the order Popis, ObratovaZlava,
''' Skupiny.
''' </summary>
Public Class tZakaznickaKartaTypValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaPopis, Me)
        Me.PridajPravidlo(New ValidaciaObratovaZlava, Me)
        Me.PridajPravidlo(New ValidaciaSkupiny, Me)
    End Sub


    Public Class ValidaciaPopis
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = "Popis"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Popis musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _typ As tZakaznickaKartaTyp = CType(BussinessObjekt, tZakaznickaKartaTyp)
            NastavDefaultChybu()
            ' A missing description fails with the critical "Popis musí byť zadaný" message.
            If _typ.Popis.IsEmpty Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaObratovaZlava
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' Unlike the other rules, this PropertyName is the property name followed by "!", so
            ' whatever reads PropertyName receives that exact string.
            Me.PropertyName = $"{NameOf(tZakaznickaKartaTyp.ObratovaZlava)}!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Obratová zľava musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim _typ As tZakaznickaKartaTyp = CType(BussinessObjekt, tZakaznickaKartaTyp)
            NastavDefaultChybu()
            ' Under OkamzitaObratova, KumulovanaObratova and KumulovanaKvantum, ObratovaZlava is
            ' required whatever TypZlavy holds. Under PodlaTypuKarty, it is required only for the
            ' types whose TypZlavy is OkamzitaObratova. Example: with PodlaTypuKarty and
            ' ObratovaZlava Nothing, TypZlavy Okamzita passes but OkamzitaObratova fails. Any
            ' other setting passes.
            Select Case _typ.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                    If _typ.ObratovaZlava Is Nothing Then Return False
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                    If _typ.ObratovaZlava Is Nothing Then Return False
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
                    If _typ.ObratovaZlava Is Nothing Then Return False
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.PodlaTypuKarty
                    If _typ.TypZlavy = tZakaznickaKartaTyp.eTypZlavy.OkamzitaObratova AndAlso _typ.ObratovaZlava Is Nothing Then Return False
            End Select
            Return True
        End Function
    End Class

    Public Class ValidaciaSkupiny
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tZakaznickaKartaTyp.Skupiny)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Chybné skupiny"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim _typ As tZakaznickaKartaTyp = CType(BussinessObjekt, tZakaznickaKartaTyp)
            NastavDefaultChybu()
            ' Checked only when the global setting is OkamzitaObratovaPlusKumulovanaObratova;
            ' under every other setting the groups always pass.
            Dim _kolekciaUnikSkupin As Integer
            Select Case _typ.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                    ' An empty list replaces the default message with "Nie je zadaná žiadna
                    ' skupina". The next call resets it through NastavDefaultChybu.
                    If _typ.Skupiny.Count = 0 Then
                        Sprava = "Nie je zadaná žiadna skupina"
                        Return False
                    Else
                        ' Counts the distinct SkupinaOid values and compares that count with the
                        ' full count. Example: entries with Oids A, B, A give 2 distinct against
                        ' 3, so the rule fails with "Duplicitná skupina". Two entries that both
                        ' hold Guid.Empty also count as a duplicate.
                        _kolekciaUnikSkupin = _typ.Skupiny.OfType(Of tZakaznickaKartaTypSkupina).Select(Function(sk) sk).Select(Function(x) x.SkupinaOid).Distinct.ToList.Count
                        If _typ.Skupiny.Count <> _kolekciaUnikSkupin Then
                            Sprava = "Duplicitná skupina"
                            Return False
                        End If
                    End If
            End Select
            Return True
        End Function
    End Class
End Class

''' <summary>
''' Validator for tZakaznickaKarta; it checks the number, the issue date and the person or
''' organization.
''' </summary>
Public Class tZakaznickaKartaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaCislo, Me)
        Me.PridajPravidlo(New ValidaciaDatum, Me)
        Me.PridajPravidlo(New ValidaciaOsobaOrganizacia, Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' The literal "Cislo" has to follow any rename of the Cislo property.
            Me.PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo musí byť zadané"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _typ As tZakaznickaKarta = CType(BussinessObjekt, tZakaznickaKarta)
            NastavDefaultChybu()
            If _typ.Cislo.IsEmpty Then
                Return False
            End If
            ' The duplicate check runs only when MaZmeny is true, and its result, reported with
            ' "Duplicitné číslo", becomes the rule's result. Unchanged cards with a number pass
            ' without that check.
            If _typ.MaZmeny Then
                Return ValidaciaDuplicity(BussinessObjekt, "Duplicitné číslo")
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tZakaznickaKarta.DatumVystavenia)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum vystavenia by mal byť zadaný"
            ' This rule uses Warning severity, while the other rules use Critical.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _typ As tZakaznickaKarta = CType(BussinessObjekt, tZakaznickaKarta)
            NastavDefaultChybu()
            If _typ.DatumVystavenia.IsEmpty Then
                Return False
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaOsobaOrganizacia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' The rule reports against Osoba, although it checks Osoba and Organizacia together.
            Me.PropertyName = NameOf(tZakaznickaKarta.Osoba)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Osoba alebo organizácia musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _typ As tZakaznickaKarta = CType(BussinessObjekt, tZakaznickaKarta)
            NastavDefaultChybu()
            ' Fails only when both Osoba and Organizacia are Nothing; either one alone is enough
            ' to pass.
            If _typ.Osoba Is Nothing And _typ.Organizacia Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class
End Class
