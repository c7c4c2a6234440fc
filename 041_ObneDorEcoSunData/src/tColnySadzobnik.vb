' Persistent XPO lookup table of customs tariff entries: a code, a name, two Boolean flags, and
' several computed alias columns for grids and logs. Each new instance is tied to a
' tColnySadzobnikValidator, whose single rule requires a non-empty code. For changed records that
' rule also checks the code for duplicates. The computed columns are defined as PersistentAlias
' expressions, and their getters read them back through EvaluateAlias.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Shop)> <TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)> <NazovTabulky("Colný sadzobník", "Colné sadzobníky")>
<ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tColnySadzobnik
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Every instance, including those loaded from storage, passes a new validator through
    ''' ValidatorGlobal.PridajValidator and hands the result to InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        'This constructor is used when an object is loaded from a persistent storage. 
        'Do not place here any code
        InitValidator(ValidatorGlobal.PridajValidator(New tColnySadzobnikValidator))
    End Sub

    Private _Kod As String
    <Size(10)> <DevExpress.Xpo.DisplayName("Kód")> <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue assigns the field and raises the XPO change notification, which is
            ' what marks the object as modified.
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    Private _nazov As String
    <Size(250)> <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Empty or null parts become empty strings before they are joined. For example, code "01" with
    ''' no name gives "01 | ".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',Kod),' | ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "KodPopisK", "Kód+Popis")>
    Public ReadOnly Property KodNazov As String
        Get
            ' EvaluateAlias computes the value from the PersistentAlias expression declared on
            ' this property.
            Return EvaluateAlias("KodNazov")
        End Get
    End Property

    Private _komodita As Boolean
    <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "Komodita", "Komodita")>
    Public Property Komodita() As Boolean
        Get
            Return _komodita
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Komodita", _komodita, value)
        End Set
    End Property

    Private _neplatny As Boolean
    <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "Neplatny", "Neplatný")>
    Public Property Neplatny() As Boolean
        Get
            Return _neplatny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _neplatny, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Hide)> <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "JeKomodita", "Je komodita")>
    <PersistentAlias("iif(Komodita,'x','')")> <Size(1)>
    Public ReadOnly Property JeKomodita As String
        Get
            Return EvaluateAlias("JeKomodita")
        End Get
    End Property

    Private _BRILETOR As Boolean
    <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "BRILETOR", "BRILETOR")>
    Public Property BRILETOR() As Boolean
        Get
            Return _BRILETOR
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("BRILETOR", _BRILETOR, value)
        End Set
    End Property

    ''' <summary>
    ''' Same single-character flag pattern as JeKomodita, here for BRILETOR.
    ''' </summary>
    <ShowInGrid(InGrid.Hide)> <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "JeBRILETOR", "Je BRILETOR")>
    <PersistentAlias("iif(BRILETOR,'x','')")> <Size(1)>
    Public ReadOnly Property JeBRILETOR As String
        Get
            Return EvaluateAlias("JeBRILETOR")
        End Get
    End Property

    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tColnySadzobnik), "EcoSunDataRes", "SkratenyNazov", "Skratený názov")>
    <PersistentAlias("IIf(IsNullOrEmpty(Nazov),'',iif(len(Nazov)<30,Nazov,Substring(Nazov, 0, 29)+'...'))")>
    <Size(30)>
    Public ReadOnly Property SkratenyNazov As String
        Get
            Return EvaluateAlias("SkratenyNazov")
        End Get
    End Property

    ''' <summary>
    ''' The log text is the code and the name joined by one space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Kod & " " & Nazov
        End Get
    End Property

End Class

Public Class tColnySadzobnikValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Sub Init()

        MyBase.Init()
        ' Only the code rule is registered, so the name and flags are not validated here.
        PridajPravidlo(New ValidaciaKod, Me)
    End Sub

    Public Class ValidaciaKod : Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Sprava = "Kód nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim kontrola As Boolean = True
            Dim obj As tColnySadzobnik
            obj = CType(BussinessObjekt, tColnySadzobnik)
            ' An empty code is rejected before anything else, with the same text that
            ' NastavDefaultChybu uses.
            If DataSpolFun.MaHodnotu(obj.Kod) = False Then
                Sprava = "Kód nesmie byť prázdny"
                Return False
            End If

            ' Records without changes return True at this point, so the duplicate lookup runs only
            ' for new or edited records.
            If obj.MaZmeny = False Then Return True

            kontrola = ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód")
            Return kontrola
        End Function
    End Class
End Class
