' Persistent XPO class for an entry with a code, name, module, movement, tax rate and related
' flags, tagged by its attributes for the application, table kind and import key. Every property
' stores its value through SetPropertyValue, which routes the change to OnChanged. There, a change
' of PV or DphSadzba recomputes ERP and ZjednodusenyDoklad unless application logic is switched
' off. ExportImportXpo treats this type specially and clears cloning of tHS.Prevadzka when copying
' it.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils.CommonDialogs.Internal
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Ucto)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Karty)>
<NazovTabulky("Predkontácia JU", "Predkontácie JU")>
<KeyPropertyForImportAttribute("Kod")>
Public Class tPredkontaciaJU : Inherits XpoEcoSunRocna
    ''' <summary>
    ''' A type-level slot shared by all instances; NonPersistent keeps it out of the mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    ''' <summary>
    ''' Group caption used by GroupField on VfpKod.
    ''' </summary>
    Public Const STR_Pomocne As String = "Pomocné"

    Private _Kod As String
    Private _vfpKod As String
    Private _nazov As String
    Private _modul As eModulPredkontJu
    Private _pohybClenenie As tPohybCleneniePenaznyDennik
    Private _hS As tHS
    Private _pV As eJUPV
    Private _zapisDoNorritec As eSaldoPolTyp
    Private _organizacia As tOrganizacia
    Private _koeficient As Boolean
    Private _pomernyOdpocet As Decimal
    Private _pomernyOdpocetZaklad As Decimal
    Private _kratenie As Boolean
    Private _BezKrateniaZakladu As Boolean
    Private _zjednodusenyDoklad As Boolean
    Private _eRP As Boolean
    Private _dphSadzba As tDphSadzba
    Private _uplatnenieDPH As eJuUplatnenieDPH
    Private _sposobVypoctuDPH As eJuSposobVypoctuDPH

    ''' <summary>
    ''' Column size 8, so the stored code holds at most eight characters.
    ''' </summary>
    <Size(8)>
    <DevExpress.Xpo.DisplayName("Kód")>
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(Kod), "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            ' NameOf keeps the change-notification name in step with the property name.
            SetPropertyValue(Of String)(NameOf(Kod), _Kod, value)
        End Set
    End Property
    ''' <summary>
    ''' Size 5 limits this column to five characters.
    ''' </summary>
    <Size(5)>
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", "VfpKod", "Vfp Kód")>
    <GroupField(STR_Pomocne)>
    Public Property VfpKod As String
        Get
            Return _vfpKod
        End Get
        Set(value As String)
            ' The name is passed as a literal here and must match the property name, or OnChanged
            ' receives a different name.
            SetPropertyValue(Of String)("VfpKod", _vfpKod, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property
    Public Property Modul As eModulPredkontJu
        Get
            Return _modul
        End Get
        Set(value As eModulPredkontJu)
            SetPropertyValue(Of eModulPredkontJu)(NameOf(Modul), _modul, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(PohybClenenie), "Pohyb PD")>
    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(Of tPohybCleneniePenaznyDennik)(NameOf(PohybClenenie), _pohybClenenie, value)
        End Set
    End Property
    ''' <summary>
    ''' When this type is exported, the handler in ExportImportXpo clears cloning of tHS.Prevadzka,
    ''' so the referenced tHS is copied without that member.
    ''' </summary>
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)(NameOf(HS), _hS, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(PV), "PV")>
    Public Property PV As eJUPV
        Get
            Return _pV
        End Get
        Set(value As eJUPV)
            SetPropertyValue(Of eJUPV)(NameOf(PV), _pV, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(ZapisDoNorritec), "Zápis do norritec")>
    Public Property ZapisDoNorritec As eSaldoPolTyp
        Get
            Return _zapisDoNorritec
        End Get
        Set(value As eSaldoPolTyp)
            SetPropertyValue(Of eSaldoPolTyp)(NameOf(ZapisDoNorritec), _zapisDoNorritec, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(Koeficient), "Koeficient")>
    Public Property Koeficient As Boolean
        Get
            Return _koeficient
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Koeficient), _koeficient, value)
        End Set
    End Property
    ''' <summary>
    ''' The display-name attribute points at tDph, so the label is looked up under that type.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(PomernyOdpocet), "Pomerný odpocet (%)")>
    Public Property PomernyOdpocet As Decimal
        Get
            Return _pomernyOdpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PomernyOdpocet), _pomernyOdpocet, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(PomernyOdpocetZaklad), "Pomerný odpocet zaklad (%)")>
    Public Property PomernyOdpocetZaklad As Decimal
        Get
            Return _pomernyOdpocetZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PomernyOdpocetZaklad), _pomernyOdpocetZaklad, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(Kratenie), "Krátenie")>
    Public Property Kratenie As Boolean
        Get
            Return _kratenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Kratenie), _kratenie, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(BezKrateniaZakladu), "Bez krátenia základu")>
    Public Property BezKrateniaZakladu As Boolean
        Get
            Return _BezKrateniaZakladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(BezKrateniaZakladu), _BezKrateniaZakladu, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", "zjednodusenyDoklad", "Zjednodušený doklad")>
    Public Property ZjednodusenyDoklad As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set(value As Boolean)
            ' The literal name must match the property for notifications; OnChanged checks neither
            ' this name nor ERP, so setting these flags does not recompute.
            SetPropertyValue(Of Boolean)("ZjednodusenyDoklad", _zjednodusenyDoklad, value)
        End Set
    End Property
    ''' <summary>
    ''' Set automatically from PV whenever a tax rate is present; see NastavZjednodusenyERP.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(ERP), "Doklad z ERP")>
    Public Property ERP As Boolean
        Get
            Return _eRP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ERP), _eRP, value)
        End Set
    End Property
    ''' <summary>
    ''' Setting, changing or clearing the rate triggers NastavZjednodusenyERP.
    ''' </summary>
    <DXDisplayName(GetType(tPredkontaciaJU), "EcoSunDataRes", NameOf(DphSadzba), "DPH sadzba")>
    <ShowInGrid(InGrid.All)>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)(NameOf(DphSadzba), _dphSadzba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", NameOf(UplatnenieDPH), "Uplatnenie DPH")>
    Public Property UplatnenieDPH As eJuUplatnenieDPH
        Get
            Return _uplatnenieDPH
        End Get
        Set(value As eJuUplatnenieDPH)
            SetPropertyValue(Of eJuUplatnenieDPH)(NameOf(UplatnenieDPH), _uplatnenieDPH, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", NameOf(SposobVypoctuDPH), "Spôsob výpočtu DPH")>
    Public Property SposobVypoctuDPH As eJuSposobVypoctuDPH
        Get
            Return _sposobVypoctuDPH
        End Get
        Set(value As eJuSposobVypoctuDPH)
            SetPropertyValue(Of eJuSposobVypoctuDPH)(NameOf(SposobVypoctuDPH), _sposobVypoctuDPH, value)
        End Set
    End Property
    ''' <summary>
    ''' The log text is the name, which is Nothing while Nazov is unset.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
    ''' <summary>
    ''' Base handling always runs first; only the recomputation below is skipped when application
    ''' logic is switched off.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then Exit Sub

        ' The ERP and ZjednodusenyDoklad assignments come back through OnChanged but match neither
        ' name, so there is no recursion.
        If propertyName = NameOf(PV) Then
            NastavZjednodusenyERP()
        End If
        If propertyName = NameOf(DphSadzba) Then
            NastavZjednodusenyERP()
        End If
    End Sub


    ''' <summary>
    ''' Derives both flags from PV only when a tax rate is set. Example: with a rate and PV =
    ''' Príjem, ERP becomes True and ZjednodusenyDoklad becomes False. PV = Výdaj gives the reverse,
    ''' and any other PV clears both. Without a rate, both flags are cleared.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()
        If DphSadzba Is Nothing Then
            ERP = False
            ZjednodusenyDoklad = False
        Else
            If PV = eJUPV.Príjem Then
                ERP = True
            Else
                ERP = False
            End If

            If PV = eJUPV.Výdaj Then
                ZjednodusenyDoklad = True
            Else
                ZjednodusenyDoklad = False
            End If
            ' EndEdit runs only in the branch with a rate; clearing the flags after the rate is
            ' removed does not call it.
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Binds the new object to the given unit of work, the session through which its changes are
    ''' committed.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
