' Defines a persistent record for the EcoSun yearly data that holds a code, name, module, account,
' organisation, a tPripad in Zakazka, a DphSadzba reference and several flags and percentages. Its
' constructor registers a tPredkontaciaPUValidator globally and binds the result to the instance.
' Setters go through SetPropertyValue, whose change notification reaches the OnChanged override.
' When PV or DphSadzba changes and application logic is not switched off, NastavZjednodusenyERP
' recomputes the ERP and ZjednodusenyDoklad flags from those two values and ends the edit.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcosunRocna), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Predkontácia PU", "Predkontácie PU")>
Public Class tPredkontaciaPU
    Inherits XpoEcoSunRocna

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new validator is created per instance and passed through
        ' ValidatorGlobal.PridajValidator; the ValidatorBase it returns, not the new object
        ' itself, is what InitValidator receives. This runs after the base constructor, so the
        ' session is already in place.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tPredkontaciaPUValidator())
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' Kod is capped at 8 characters and VfpKod below at 5 by their Size attributes.
    ''' </summary>
    <DevExpress.Xpo.Size(8)>
    <DevExpress.Xpo.DisplayName("Kód")>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property
    Dim _Kod As String

    <DevExpress.Xpo.Size(5)>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "VfpKod", "Vfp Kód")>
    <GroupField(STR_Pomocne)>
    Public Property VfpKod() As String
        Get
            Return _vfpKod
        End Get
        Set
            SetPropertyValue("VfpKod", _vfpKod, Value)
        End Set
    End Property
    Dim _vfpKod As String

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set
            SetPropertyValue("Nazov", _nazov, Value)
        End Set
    End Property
    Dim _nazov As String

    Public Property Modul() As eModulPredkontPu
        Get
            Return _modul
        End Get
        Set
            SetPropertyValue("Modul", _modul, Value)
        End Set
    End Property
    Dim _modul As eModulPredkontPu

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet() As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set
            SetPropertyValue("Ucet", _ucet, Value)
        End Set
    End Property
    Dim _ucet As tUcetAnalytika

    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set
            SetPropertyValue("HS", _hS, Value)
        End Set
    End Property
    Dim _hS As tHS

    ''' <summary>
    ''' PV is one of the two inputs to NastavZjednodusenyERP; any change to it re-derives ERP and
    ''' ZjednodusenyDoklad through OnChanged.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "PV", "PV")>
    Public Property PV() As ePoklPohyb
        Get
            Return _pV
        End Get
        Set
            SetPropertyValue("PV", _pV, Value)
        End Set
    End Property
    Dim _pV As ePoklPohyb

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "ZapisDoNorritec", "Zápis do norritec")>
    Public Property ZapisDoNorritec() As eSaldoPolTyp
        Get
            Return _zapisDoNorritec
        End Get
        Set
            SetPropertyValue("ZapisDoNorritec", _zapisDoNorritec, Value)
        End Set
    End Property
    Dim _zapisDoNorritec As eSaldoPolTyp

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set
            SetPropertyValue("Organizacia", _organizacia, Value)
        End Set
    End Property
    Dim _organizacia As tOrganizacia

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Koeficient", "Koeficient")>
    Public Property Koeficient() As Boolean
        Get
            Return _koeficient
        End Get
        Set
            SetPropertyValue("Koeficient", _koeficient, Value)
        End Set
    End Property
    Dim _koeficient As Boolean

    ''' <summary>
    ''' Decimal percentages; this class applies no range check to this value or to
    ''' PomernyOdpocetZaklad.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tDph), "EcoSunDataRes", "PomernyOdpocet", "Pomerný odpocet (%)")>
    Public Property PomernyOdpocet() As Decimal
        Get
            Return _pomernyOdpocet
        End Get
        Set
            SetPropertyValue("PomernyOdpocet", _pomernyOdpocet, Value)
        End Set
    End Property
    Dim _pomernyOdpocet As Decimal

    <ComponentModel.DXDisplayName(GetType(tDph), "EcoSunDataRes", "PomernyOdpocetZaklad", "Pomerný odpocet zaklad (%)")>
    Public Property PomernyOdpocetZaklad() As Decimal
        Get
            Return _pomernyOdpocetZaklad
        End Get
        Set
            SetPropertyValue("PomernyOdpocetZaklad", _pomernyOdpocetZaklad, Value)
        End Set
    End Property
    Dim _pomernyOdpocetZaklad As Decimal

    <ComponentModel.DXDisplayName(GetType(tPol), "EcoSunDataRes", "BezKrateniaZakladu", "Bez krátenia základu")>
    Public Property BezKrateniaZakladu() As Boolean
        Get
            Return _BezKrateniaZakladu
        End Get
        Set
            SetPropertyValue("BezKrateniaZakladu", _BezKrateniaZakladu, Value)
        End Set
    End Property
    Dim _BezKrateniaZakladu As Boolean

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "zjednodusenyDoklad", "Zjednodušený doklad")>
    Public Property ZjednodusenyDoklad() As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set
            SetPropertyValue("ZjednodusenyDoklad", _zjednodusenyDoklad, Value)
        End Set
    End Property
    Dim _zjednodusenyDoklad As Boolean

    ''' <summary>
    ''' ERP and ZjednodusenyDoklad can be set directly, but a later change of PV or DphSadzba
    ''' overwrites both.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    Public Property ERP() As Boolean
        Get
            Return _eRP
        End Get
        Set
            SetPropertyValue("ERP", _eRP, Value)
        End Set
    End Property
    Dim _eRP As Boolean

    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka() As tPripad
        Get
            Return _Zakazka
        End Get
        Set
            SetPropertyValue("Zakazka", _Zakazka, Value)
        End Set
    End Property
    Dim _Zakazka As tPripad

    ''' <summary>
    ''' DphSadzba is the other input to NastavZjednodusenyERP; clearing it resets both ERP and
    ''' ZjednodusenyDoklad to False.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tPredkontaciaPU), "EcoSunDataRes", "DphSadzba", "DPH sadzba")>
    <ShowInGrid(InGrid.Yes)>
    Public Property DphSadzba() As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set
            SetPropertyValue("DphSadzba", _dphSadzba, Value)
        End Set
    End Property
    Dim _dphSadzba As tDphSadzba

    <DevExpress.Xpo.NonPersistent()>
    Public Shared EditForm As Type

    Public Const STR_Pomocne As String = "Pomocné"

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' The base call runs first so the framework records the change before the flags are derived;
    ''' when AplikacnaLogikaVypnuta is True the method returns right after it and the flags are not
    ''' recomputed.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub
        ' Assigning ERP and ZjednodusenyDoklad inside NastavZjednodusenyERP re-enters OnChanged,
        ' but under their own names, which match neither check here, so there is no recursion.
        If propertyName = NameOf(PV) Then
            NastavZjednodusenyERP()
        End If

        If propertyName = NameOf(DphSadzba) Then
            NastavZjednodusenyERP()
        End If
    End Sub


    ''' <summary>
    ''' Derives both flags from PV once a DphSadzba is chosen. With a rate set, PV = Príjem gives
    ''' ERP True and ZjednodusenyDoklad False, PV = Výdaj gives ERP False and ZjednodusenyDoklad
    ''' True, and any other PV value leaves both False. Without a rate both become False and EndEdit
    ''' is not called.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()

        If DphSadzba Is Nothing Then
            ERP = False
            ZjednodusenyDoklad = False
        Else
            If PV = ePoklPohyb.Príjem Then
                ERP = True
            Else
                ERP = False
            End If

            If PV = ePoklPohyb.Výdaj Then
                ZjednodusenyDoklad = True
            Else
                ZjednodusenyDoklad = False

            End If
            ' EndEdit is called only in this branch, after both flags have been written; the
            ' Nothing branch above skips it.
            EndEdit()
        End If
    End Sub

End Class
