' Keeps one tRP record as an XPO persistent object. It holds identity fields (number, maker,
' country, type, DKP), the warehouse and price settings, upper and lower text and graphic logos,
' the port, login fields and an aggregated department list. Every setter goes through
' SetPropertyValue, which feeds OnChanged. OnChanged clears the Initialized flag when Typ or DKP
' change, and when an Elcom record is marked initialized without a DKP. It also drops the cached
' stock-card source when Sklad changes, and VybraneSkladoveKarty rebuilds that source lazily from
' the current Sklad on its next read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports FMBowaComm
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.RP), NazovTabulky("Registračná pokladnica", "Registračné pokladnice")> Public Class tRP
    Inherits XpoEcoSunRocna

#Region " Constructor "

    ''' <summary>
    ''' The base constructor binds the object to its session first. A new tRpValidator is then
    ''' registered through ValidatorGlobal.PridajValidator, and the result is handed to
    ''' InitValidator, so every instance gets its own validator object.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tRpValidator))
    End Sub

#End Region

#Region " Primary "

    Private _poradoveCisloRP As String
    ''' <summary>
    ''' Size(20) limits the stored column to 20 characters. DXDisplayName takes the resource type,
    ''' the resource file EcoSunDataRes, a key and a fallback caption, which is shown when the key
    ''' is not found.
    ''' </summary>
    <Size(20), DXDisplayName(GetType(tRP), "EcoSunDataRes", "PoradoveCisloRP", "Číslo RP")> Public Property PoradoveCisloRP() As String
        Get
            Return _poradoveCisloRP
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value and, when it differs from the old one, raises
            ' change notification and calls OnChanged with the name given here. OnChanged compares
            ' these names as literal strings, so a renamed property must keep its string in step.
            SetPropertyValue("PoradoveCisloRP", _poradoveCisloRP, value)
        End Set
    End Property

    Private _Vyrobca As eVyrobcaRP
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Vyrobca", "Výrobca")> Public Property Vyrobca() As eVyrobcaRP
        Get
            Return _Vyrobca
        End Get
        Set(ByVal value As eVyrobcaRP)
            SetPropertyValue("Vyrobca", _Vyrobca, value)
        End Set
    End Property

    Private _Krajina As eCountryCode
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Krajina", "Krajina")> Public Property Krajina() As eCountryCode
        Get
            Return _Krajina
        End Get
        Set(ByVal value As eCountryCode)
            SetPropertyValue("Krajina", _Krajina, value)
        End Set
    End Property

    Private _Typ As String
    ''' <summary>
    ''' Any change to Typ makes OnChanged reset Initialized to False and clear DKP, so a changed
    ''' type always needs a new DKP and a new initialization.
    ''' </summary>
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Typ", "Typ")> Public Property Typ() As String
        Get
            Return _Typ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    Private _dkp As String
    ''' <summary>
    ''' Emptying DKP resets Initialized. For the Elcom maker, Initialized also cannot be switched to
    ''' True while DKP is empty.
    ''' </summary>
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DKP", "DKP")> Public Property DKP() As String
        Get
            Return _dkp
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DKP", _dkp, value)
        End Set
    End Property

#End Region

#Region " Ceny "

    Private _Sklad As tSklad
    ''' <summary>
    ''' Assigning a different Sklad discards the cached VybraneSkladoveKarty source, so the next
    ''' read filters stock cards by the new warehouse.
    ''' </summary>
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Sklad", "Sklad")> Public Property Sklad() As tSklad
        Get
            Return _Sklad
        End Get
        Set(ByVal value As tSklad)
            SetPropertyValue("Sklad", _Sklad, value)
        End Set
    End Property


    Private _PredajnaCena As eCenoveHladiny
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "PredajnaCena", "Hladina predajnej ceny")> Public Property PredajnaCena() As eCenoveHladiny
        Get
            Return _PredajnaCena
        End Get
        Set(ByVal value As eCenoveHladiny)
            SetPropertyValue("PredajnaCena", _PredajnaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' These three price settings are stored independently; nothing in this class makes CenaZaDatum
    ''' depend on CenaZaAktualnyDatum.
    ''' </summary>
    Private _cenaZaDatum As Date
    Private _cenaZaAktualnyDatum As Boolean
    Private _cenaSDph As Boolean

    Public Property CenaSDph As Boolean
        Get
            Return _cenaSDph
        End Get
        Set(value As Boolean)
            SetPropertyValue("CenaSDph", _cenaSDph, value)
        End Set
    End Property

    Public Property CenaZaAktualnyDatum As Boolean
        Get
            Return _cenaZaAktualnyDatum
        End Get
        Set(value As Boolean)
            SetPropertyValue("CenaZaAktualnyDatum", _cenaZaAktualnyDatum, value)
        End Set
    End Property

    Public Property CenaZaDatum As Date
        Get
            Return _cenaZaDatum
        End Get
        Set(value As Date)
            SetPropertyValue("CenaZaDatum", _cenaZaDatum, value)
        End Set
    End Property

#End Region

    Private _initialized As Boolean
    ''' <summary>
    ''' This class only ever sets Initialized back to False, in OnChanged; setting it to True is
    ''' left to callers and can be undone at once by the Elcom rule.
    ''' </summary>
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Initialized", "Inicializovaná")> Public Property Initialized() As Boolean
        Get
            Return _initialized
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Initialized", _initialized, value)
        End Set
    End Property

    Private _typDokladu As tDokladTyp
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "TypDokladu", "Typ dokladu")> Public Property TypDokladu() As tDokladTyp
        Get
            Return _typDokladu
        End Get
        Set(ByVal value As tDokladTyp)
            SetPropertyValue("TypDokladu", _typDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes XPO treat the departments as owned parts, so deleting this record deletes
    ''' its tDepartment rows too. The association name "RP-Department" must match the one on the
    ''' tDepartment side.
    ''' </summary>
    <Aggregated, Association("RP-Department", GetType(tDepartment))>
    Public ReadOnly Property Departmenty() As XPCollectionSun
        Get
            Return GetCollection("Departmenty")
        End Get
    End Property

    ''' <summary>
    ''' The line counts are stored separately from the text lines. There are eleven upper lines and
    ''' nine lower lines, and nothing in this class checks a count against the lines actually
    ''' filled.
    ''' </summary>
    Private _pocetRiadkovHornehoLoga As Integer

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "PocetRiadkovHornehoLoga", "Počet riadkov horného TXT loga")> Public Property PocetRiadkovHornehoLoga() As Integer
        Get
            Return _pocetRiadkovHornehoLoga
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetRiadkovHornehoLoga", _pocetRiadkovHornehoLoga, value)
        End Set
    End Property

    Private _HorneTextoveLogo1 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo1", "Horné textové logo 1")> Public Property HorneTextoveLogo1() As String
        Get
            Return _HorneTextoveLogo1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo1", _HorneTextoveLogo1, value)
        End Set
    End Property

    Private _HorneTextoveLogo2 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo2", "Horné textové logo 2")> Public Property HorneTextoveLogo2() As String
        Get
            Return _HorneTextoveLogo2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo2", _HorneTextoveLogo2, value)
        End Set
    End Property

    Private _HorneTextoveLogo3 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo3", "Horné textové logo 3")> Public Property HorneTextoveLogo3() As String
        Get
            Return _HorneTextoveLogo3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo3", _HorneTextoveLogo3, value)
        End Set
    End Property

    Private _HorneTextoveLogo4 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo4", "Horné textové logo 4")> Public Property HorneTextoveLogo4() As String
        Get
            Return _HorneTextoveLogo4
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo4", _HorneTextoveLogo4, value)
        End Set
    End Property

    Private _HorneTextoveLogo5 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo5", "Horné textové logo 5")> Public Property HorneTextoveLogo5() As String
        Get
            Return _HorneTextoveLogo5
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo5", _HorneTextoveLogo5, value)
        End Set
    End Property

    Private _HorneTextoveLogo6 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo6", "Horné textové logo 6")> Public Property HorneTextoveLogo6() As String
        Get
            Return _HorneTextoveLogo6
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo6", _HorneTextoveLogo6, value)
        End Set
    End Property


    Private _HorneTextoveLogo7 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo7", "Horné textové logo 7")> Public Property HorneTextoveLogo7() As String
        Get
            Return _HorneTextoveLogo7
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo7", _HorneTextoveLogo7, value)
        End Set
    End Property

    Private _HorneTextoveLogo8 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo8", "Horné textové logo 8")> Public Property HorneTextoveLogo8() As String
        Get
            Return _HorneTextoveLogo8
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo8", _HorneTextoveLogo8, value)
        End Set
    End Property

    Private _HorneTextoveLogo9 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo9", "Horné textové logo 9")> Public Property HorneTextoveLogo9() As String
        Get
            Return _HorneTextoveLogo9
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo9", _HorneTextoveLogo9, value)
        End Set
    End Property

    Private _HorneTextoveLogo10 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo10", "Horné textové logo 10")> Public Property HorneTextoveLogo10() As String
        Get
            Return _HorneTextoveLogo10
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo10", _HorneTextoveLogo10, value)
        End Set
    End Property

    Private _HorneTextoveLogo11 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneTextoveLogo11", "Horné textové logo 11")> Public Property HorneTextoveLogo11() As String
        Get
            Return _HorneTextoveLogo11
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneTextoveLogo11", _HorneTextoveLogo11, value)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the upper logo: a count plus numbered lines, here DolneTextoveLogo1 to
    ''' DolneTextoveLogo9.
    ''' </summary>
    Private _pocetRiadkovDolnehoLoga As Integer

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "PocetRiadkovDolnehoLoga", "Počet riadkov dolného TXT loga")> Public Property PocetRiadkovDolnehoLoga() As Integer
        Get
            Return _pocetRiadkovDolnehoLoga
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetRiadkovDolnehoLoga", _pocetRiadkovDolnehoLoga, value)
        End Set
    End Property

    Private _DolneTextoveLogo1 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo1", "Dolné textové logo 1")> Public Property DolneTextoveLogo1() As String
        Get
            Return _DolneTextoveLogo1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo1", _DolneTextoveLogo1, value)
        End Set
    End Property

    Private _DolneTextoveLogo2 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo2", "Dolné textové logo 2")> Public Property DolneTextoveLogo2() As String
        Get
            Return _DolneTextoveLogo2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo2", _DolneTextoveLogo2, value)
        End Set
    End Property

    Private _DolneTextoveLogo3 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo3", "Dolné textové logo 3")> Public Property DolneTextoveLogo3() As String
        Get
            Return _DolneTextoveLogo3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo3", _DolneTextoveLogo3, value)
        End Set
    End Property

    Private _DolneTextoveLogo4 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo4", "Dolné textové logo 4")> Public Property DolneTextoveLogo4() As String
        Get
            Return _DolneTextoveLogo4
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo4", _DolneTextoveLogo4, value)
        End Set
    End Property

    Private _DolneTextoveLogo5 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo5", "Dolné textové logo 5")> Public Property DolneTextoveLogo5() As String
        Get
            Return _DolneTextoveLogo5
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo5", _DolneTextoveLogo5, value)
        End Set
    End Property

    Private _DolneTextoveLogo6 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo6", "Dolné textové logo 6")> Public Property DolneTextoveLogo6() As String
        Get
            Return _DolneTextoveLogo6
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo6", _DolneTextoveLogo6, value)
        End Set
    End Property

    Private _DolneTextoveLogo7 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo7", "Dolné textové logo 7")> Public Property DolneTextoveLogo7() As String
        Get
            Return _DolneTextoveLogo7
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo7", _DolneTextoveLogo7, value)
        End Set
    End Property

    Private _DolneTextoveLogo8 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo8", "Dolné textové logo 8")> Public Property DolneTextoveLogo8() As String
        Get
            Return _DolneTextoveLogo8
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo8", _DolneTextoveLogo8, value)
        End Set
    End Property

    Private _DolneTextoveLogo9 As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneTextoveLogo9", "Dolné textové logo 9")> Public Property DolneTextoveLogo9() As String
        Get
            Return _DolneTextoveLogo9
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneTextoveLogo9", _DolneTextoveLogo9, value)
        End Set
    End Property

    ''' <summary>
    ''' The graphic logos are stored as file paths. CheckIfHorneGFXLogoExist and
    ''' CheckIfDolneGFXLogoExist test whether those files are present.
    ''' </summary>
    Private _HorneGrafickeLogo As String
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "HorneGrafickeLogo", "Horné grafické logo")> Public Property HorneGrafickeLogo() As String
        Get
            Return _HorneGrafickeLogo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HorneGrafickeLogo", _HorneGrafickeLogo, value)
        End Set
    End Property

    Private _DolneGrafickeLogo As String

    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "DolneGrafickeLogo", "Dolné grafické logo")> Public Property DolneGrafickeLogo() As String
        Get
            Return _DolneGrafickeLogo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DolneGrafickeLogo", _DolneGrafickeLogo, value)
        End Set
    End Property

    Private _Port As tPort
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "Port", "Port")> Public Property Port() As tPort
        Get
            Return _Port
        End Get
        Set(ByVal value As tPort)
            SetPropertyValue("Port", _Port, value)
        End Set
    End Property

    Private _ZmenaCenyNaERP As Boolean
    ''' <summary>
    ''' The backing field has a different name from the property. OnChanged still receives
    ''' "ZmenaCenyNaRP", because that is the string passed to SetPropertyValue.
    ''' </summary>
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "ZmenaCenyNaRP", "Zmena ceny v pokladni")> Public Property ZmenaCenyNaRP() As Boolean
        Get
            Return _ZmenaCenyNaERP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZmenaCenyNaRP", _ZmenaCenyNaERP, value)
        End Set
    End Property

    Private _meno As String
    ''' <summary>
    ''' Meno and Heslo carry no display-name attribute and are limited to 100 characters by Size.
    ''' </summary>
    <Size(100)> Public Property Meno() As String
        Get
            Return _meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Meno", _meno, value)
        End Set
    End Property

    Private _heslo As String
    <Size(100)> Public Property Heslo() As String
        Get
            Return _heslo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Heslo", _heslo, value)
        End Set
    End Property

    Private _idCennik As Integer
    <DXDisplayName(GetType(tRP), "EcoSunDataRes", "IdCennik", "Id/cenník")> Public Property IdCennik() As Integer
        Get
            Return _idCennik
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("IdCennik", _idCennik, value)
        End Set
    End Property

    Private _zariadenia As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so Zariadenia is mapped to a large-text column instead of
    ''' a fixed-length string.
    ''' </summary>
    <Size(-1)> Public Property Zariadenia() As String
        Get
            Return _zariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zariadenia", _zariadenia, value)
        End Set
    End Property

    Private _vybraneSkladoveKarty As XPServerCollectionSourceSun
    ''' <summary>
    ''' The source is created on first read and then reused. It is not persisted, and only a change
    ''' of Sklad, handled in OnChanged, forces it to be rebuilt.
    ''' </summary>
    Public ReadOnly Property VybraneSkladoveKarty As XPServerCollectionSourceSun
        Get
            If _vybraneSkladoveKarty Is Nothing Then
                ' The format call yields "CisloPLU > ? And Sklad = ?", and the parameters 0 and
                ' the current Sklad fill the placeholders. With Sklad set to warehouse A, only A's
                ' stock cards with a PLU number of 1 or more are returned. If Sklad is Nothing,
                ' the second condition compares against null. The query runs through this record's
                ' Uow.
                _vybraneSkladoveKarty = New XPServerCollectionSourceSun(Uow, GetType(tKartaSkladova), CriteriaOperator.Parse(String.Format("{0} > ? And {1} = ?", "CisloPLU", "Sklad"), 0, Sklad), False)
            End If
            Return _vybraneSkladoveKarty
        End Get
    End Property

#Region " Methods "

    ''' <summary>
    ''' The log text is just the maker enum's name, so two records with the same maker produce
    ''' identical log strings.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Vyrobca.ToString()
        End Get
    End Property

    ''' <summary>
    ''' The rules below run before the base notification. Because they assign Initialized and DKP
    ''' through their own setters, OnChanged is re-entered for those properties while the outer call
    ''' is still in progress.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' When application logic is switched off, none of the Typ, DKP, Initialized or Sklad rules
        ' apply; only the base change handling runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If
        ' Trace: Typ changes from "A" to "B" while Initialized is True and DKP is "X". Initialized
        ' = False re-enters with newValue False, which matches no rule. DKP = "" then re-enters as
        ' an empty DKP and sets Initialized = False again, which is now no change. The outer Typ
        ' notification is raised last.
        If propertyName.Equals("Typ") Then
            Initialized = False
            DKP = String.Empty
        End If
        ' The check runs when True is the new value. If the maker is Elcom and DKP is null or
        ' empty, the flag is immediately set back to False, so an Elcom record cannot stay
        ' initialized without a DKP. Other makers are not affected.
        If propertyName.Equals("Initialized") AndAlso CBool(newValue) AndAlso String.IsNullOrEmpty(DKP) AndAlso Vyrobca = eVyrobcaRP.Elcom Then
            Initialized = False
        End If
        ' CStr of Nothing gives Nothing, and IsNullOrEmpty treats that the same as an empty
        ' string, so both clearing and nulling DKP reset Initialized.
        If propertyName.Equals("DKP") AndAlso String.IsNullOrEmpty(CStr(newValue)) Then
            Initialized = False
        End If
        ' Only the cache field is cleared. The old source object is not disposed here, and a new
        ' one is built on the next read of VybraneSkladoveKarty.
        If propertyName.Equals("Sklad") Then
            _vybraneSkladoveKarty = Nothing
        End If

        ' The base call comes last, so listeners see the nested Initialized and DKP changes before
        ' the change that caused them.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Declared without a return type, so the Boolean from CheckIfGFXLogoExist reaches callers as
    ''' Object. The same holds for the lower-logo variant.
    ''' </summary>
    Public Function CheckIfHorneGFXLogoExist()
        Return CheckIfGFXLogoExist(HorneGrafickeLogo)
    End Function

    Public Function CheckIfDolneGFXLogoExist()
        Return CheckIfGFXLogoExist(DolneGrafickeLogo)
    End Function

    Private Function CheckIfGFXLogoExist(lGfxLogoFile As String)
        ' An empty or null path short-circuits to False before the file system is touched.
        ' File.Exists also returns False, rather than throwing, for invalid paths or when access
        ' is denied. A relative path is resolved against the process's current directory.
        If Not String.IsNullOrEmpty(lGfxLogoFile) AndAlso System.IO.File.Exists(lGfxLogoFile) Then
            Return True
        End If
        Return False
    End Function

#End Region

End Class
