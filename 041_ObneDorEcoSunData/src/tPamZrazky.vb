' Persistent XPO record for one tPamZrazky entry. It is tied to a tPamKmen through Zamestnanec and
' holds amounts, payment symbols, a creditor organization and a bank account, with child
' attachments and tPamZrazkyArchiv rows. Setters go through SetPropertyValue so the session tracks
' changes. NazovZrazky and iPoradieRiadku build their stored value from TypZrazky, and NazovZrazky
' also from DruhZrazky, so set those first. Parametre resolves a tPamZrazkyParametre row, linked
' by Rodic = Oid, for a validity date taken from the shared Platnost or the session period.
' ZrazkaArchiv sums archive rows from periods before RokMesiac.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<NazovTabulky("Zrážka zamestnanec", "Zrážky zamestnancov"), TypTabulkyAttribute(), Aplikacia(eAplikaciaTyp.FwPayroll)>
Public Class tPamZrazky
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Shared and not persisted, so a form type assigned here applies to every instance of the
    ''' class.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    ''' <summary>
    ''' Untyped shared value. When it is not Nothing, it is converted to Date and used as the
    ''' validity date by the Parametre getter of every instance, overriding the session period until
    ''' it is set back to Nothing.
    ''' </summary>
    <NonPersistent> Public Shared Platnost

    ''' <summary>
    ''' Runs each time an instance is constructed in a session. It registers a new
    ''' tPamZrazkyValidator with ValidatorGlobal and binds the returned validator to this instance.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tPamZrazkyValidator)
        InitValidator(v)
    End Sub


    ''' <summary>
    ''' Read only inside the NazovZrazky and iPoradieRiadku setters, so changing it later does not
    ''' recompute either stored value; assign those again after a change.
    ''' </summary>
    Private _typZrazky As enumTypZrazky
    <Indexed(), ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "TypZrazky", "Typ zrážky")>
    Public Property TypZrazky() As enumTypZrazky
        Get
            Return _typZrazky
        End Get
        Set(ByVal value As enumTypZrazky)
            SetPropertyValue(Of enumTypZrazky)("TypZrazky", _typZrazky, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer code that NazovZrazky reads as enumDruhZrazkyPovinne or enumDruhZrazkyNepovinne,
    ''' depending on TypZrazky.
    ''' </summary>
    Private _druhZrazky As Integer
    <Indexed()> <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "DruhZrazky", "Druh zrážky")>
    Public Property DruhZrazky() As Integer
        Get
            Return _druhZrazky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DruhZrazky", _druhZrazky, value)
        End Set
    End Property


    Private _dorucenie As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "DatumDorucenia", "Dátum doručenia")> <Nekopirovat>
    Public Property DatumDorucenia() As Date
        Get
            Return _dorucenie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumDorucenia", _dorucenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Fallback that the iPoradieRiadku setter uses when it is assigned zero.
    ''' </summary>
    Private _poradie As Integer
    <Indexed()>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Poradie", _poradie, value)
        End Set
    End Property

    Private _PoradieRiadku As Decimal
    <Indexed()> <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The zero check happens before the reduction below, so an assigned 1000 reduces to 0
            ' and is not replaced by Poradie.
            If value = 0 Then value += Poradie
            ' Keeps only the part below 1000 by repeated subtraction. Fractions survive (2345.5
            ' becomes 345.5) and negative values pass unchanged.
            While value >= 1000
                value -= 1000
            End While
            ' Puts the number in the thousands block given by TypZrazky. With TypZrazky numeric 0
            ' and Poradie 5, assigning 0 stores 1*1000+5 = 1005, and assigning 1005 again gives
            ' 1005, so repeated sets are stable while TypZrazky stays the same.
            value = CInt(TypZrazky + 1) * 1000 + value
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _dlznaSuma As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "DlznaSuma", "Dlžná suma")> <Nekopirovat>
    Public Property DlznaSuma() As Decimal
        Get
            Return _dlznaSuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DlznaSuma", _dlznaSuma, value)
        End Set
    End Property

    Private _Mesacne As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Mesacne", "Mesačná zrážka")>
    Public Property Mesacne() As Decimal
        Get
            Return _Mesacne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Mesacne", _Mesacne, value)
        End Set
    End Property

    Private _zrazka As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Zrazka", "Zrážka")> <Nekopirovat>
    Public Property Zrazka() As Decimal
        Get
            Return _zrazka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Zrazka", _zrazka, value)
        End Set
    End Property

    Private _poslednazrazka As String
    <Nekopirovat>
    Public Property PoslednaZrazka() As String
        Get
            Return _poslednazrazka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PoslednaZrazka", _poslednazrazka, value)
        End Set
    End Property


    Private _zrazene As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Zrazene", "Zrazené")> <Nekopirovat>
    Public Property Zrazene() As Decimal
        Get
            Return _zrazene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Zrazene", _zrazene, value)
        End Set
    End Property

    Private _zostatok As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Zostatok", "Zostatok")> <Nekopirovat>
    Public Property Zostatok() As Decimal
        Get
            Return _zostatok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Zostatok", _zostatok, value)
        End Set
    End Property

    Private _zrazatdo As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "ZrazatDo", "Zrážať do")> <Nekopirovat>
    Public Property ZrazatDo() As Date
        Get
            Return _zrazatdo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ZrazatDo", _zrazatdo, value)
        End Set
    End Property

    Private _popis As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this alias, so it can also be used in criteria. It yields Popis, or the fixed
    ''' text 'Zrážka zo mzdy' when Popis is Nothing or empty.
    ''' </summary>
    <PersistentAlias("iif(IsNullOrEmpty(Popis), 'Zrážka zo mzdy', Popis)")> <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "PopisZrazky", "Popis Zrážky")>
    Public ReadOnly Property PopisZrazky() As String
        Get
            Return EvaluateAlias("PopisZrazky").ToString
        End Get
    End Property

    Private _veritel As tOrganizacia
    ''' <summary>
    ''' Stored in the VeritelOrg column, not under the property name.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Veritel", "Veriteľ"), Persistent("VeritelOrg")>
    Public Property Veritel() As tOrganizacia
        Get
            Return _veritel
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Veritel", _veritel, value)
        End Set
    End Property

    Private _variabilnySymbol As String
    <ShowInGrid()> <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")> <Nekopirovat>
    Public Property VariabilnySymbol() As String
        Get
            Return _variabilnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VariabilnySymbol", _variabilnySymbol, value)
        End Set
    End Property

    Private _konstantnySymbol As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "KonstantnySymbol", "Konštantný symbol")>
    Public Property KonstantnySymbol() As String
        Get
            Return _konstantnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    Private _specifickySymbol As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "SpecifickySymbol", "Špecifický symbol")>
    Public Property SpecifickySymbol() As String
        Get
            Return _specifickySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    Private _spravaPrePrijimatela As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "SpravaPrePrijimatela", "Správa pre prijímateľa")>
    Public Property SpravaPrePrijimatela() As String
        Get
            Return _spravaPrePrijimatela
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpravaPrePrijimatela", _spravaPrePrijimatela, value)
        End Set
    End Property

    Private _ucetZrazky As tBankovyUcet
    <ShowInGrid(InGrid.User)>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "UcetZrazky", "Účet pre zrážky")>
    Public Property UcetZrazky() As tBankovyUcet
        Get
            Return _ucetZrazky
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("UcetZrazky", _ucetZrazky, value)
        End Set
    End Property

    Private _MesacnaZrazka As Boolean
    <ShowInGrid(InGrid.User)> <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "MesacnaZrazka", "Pravidelná mes.zrážka")> <Nekopirovat>
    Public Property MesacnaZrazka() As Boolean
        Get
            Return _MesacnaZrazka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("MesacnaZrazka", _MesacnaZrazka, value)
        End Set
    End Property

    Private _nazovzrazky As String
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "NazovZrazky", "Názov zrážky")>
    Public Property NazovZrazky() As String
        Get
            Return _nazovzrazky
        End Get
        Set(ByVal value As String)
            ' The assigned value is discarded. The name is rebuilt from DruhZrazky as a member
            ' name of the enum chosen by TypZrazky, with underscores turned into spaces. Assign it
            ' after both are set; a DruhZrazky with no matching member gives its digits as text.
            If TypZrazky = enumTypZrazky.Povinné_zrážky Then
                value = CType(DruhZrazky, enumDruhZrazkyPovinne).ToString.Replace("_", " ")
            Else
                value = CType(DruhZrazky, enumDruhZrazkyNepovinne).ToString.Replace("_", " ")
            End If
            SetPropertyValue(Of String)("NazovZrazky", _nazovzrazky, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache filled by the getter. The setter stores any row, but the next get replaces it whenever
    ''' its PlatnostOd differs from the current validity date.
    ''' </summary>
    Private _parametre As tPamZrazkyParametre
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Parametre", "Parametre")> <Nekopirovat>
    Public Property Parametre As tPamZrazkyParametre
        Get
            ' IIf evaluates both branches, so the session's AplikaciaData.ROT period is read even
            ' when Platnost is set. Without Platnost the date is day 1 of the period month: year Y
            ' with Obdobie 3 gives day 1 of month 3 of Y.
            Dim datumPlatnosti As Date = IIf(Not IsNothing(tPamZrazky.Platnost), CType(tPamZrazky.Platnost, Date), New Date(CType(Me.Session, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok, CType(Me.Session, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie, 1))
            ' The cached row is reused only while its PlatnostOd equals the requested date.
            If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd = datumPlatnosti Then
                Return _parametre
            Else
                ' Outside a transaction the row is fetched again through PlatnyZaznam, filtered by
                ' Rodic equal to this Oid, with PlatnostOd as the date property. Inside a
                ' transaction a fetch happens only to replace a cached row for another date, so an
                ' empty cache skips the lookup and falls through to creation below.
                If Not Session.InTransaction Then
                    Me._parametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyParametre), Me.Session, datumPlatnosti, CriteriaOperator.Parse("Rodic=?", Me.Oid), "PlatnostOd")
                Else
                    If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd <> datumPlatnosti Then
                        Me._parametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyParametre), Me.Session, datumPlatnosti, CriteriaOperator.Parse("Rodic=?", Me.Oid), "PlatnostOd")
                    End If
                End If
            End If
            ' No row was found, so a new one is created in this session with ZrazkaAktualnyMesiac
            ' at zero; reading the property therefore changes state.
            If IsNothing(_parametre) Then
                _parametre = New tPamZrazkyParametre(Me.Session)
                ' This object gets an Oid first if it has none, so Rodic points at a real key
                ' rather than an empty Guid.
                If Me.Oid = Guid.Empty Then Me.Oid = Guid.NewGuid
                _parametre.Rodic = Me.Oid
                _parametre.PlatnostOd = datumPlatnosti
                _parametre.ZrazkaAktualnyMesiac = 0
            ElseIf _parametre.PlatnostOd <> datumPlatnosti Then
                _parametre.Oid = Guid.NewGuid()
                _parametre.PlatnostOd = datumPlatnosti
                _parametre.ZrazkaAktualnyMesiac = 0
            End If
            Return _parametre
        End Get
        Set(ByVal value As tPamZrazkyParametre)
            SetPropertyValue(Of tPamZrazkyParametre)("Parametre", _parametre, value)
        End Set
    End Property

    ''' <summary>
    ''' VB runs field initializers after the base constructor, so Uow is already available here.
    ''' Each instance starts at the session's current year-month; the value is not persisted, so a
    ''' change lasts only for this instance.
    ''' </summary>
    Private _rokMesiac As Integer = MyBase.Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac
    <NonPersistent>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "RokMesiac", "Rok + Mesiac")>
    Public Property RokMesiac As Integer
        Get
            Return _rokMesiac
        End Get
        Set(value As Integer)
            _rokMesiac = value
        End Set
    End Property

    ''' <summary>
    ''' Free join summing Zrazka over tPamZrazkyArchiv rows whose Zrazky is this object and whose
    ''' RokMesiac is strictly below this object's RokMesiac. An archive row for the current period
    ''' itself is not counted.
    ''' </summary>
    <PersistentAlias("[<tPamZrazkyArchiv>][^.Oid = Zrazky and ^.RokMesiac > RokMesiac].Sum(Zrazka)")>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "ZrazkaArchiv", "Suma zrazene archív")>
    <ShowInGrid(InGrid.User)>
    Public ReadOnly Property ZrazkaArchiv() As Decimal
        Get
            ' Returns Nothing, which is 0 for Decimal, when the session has no application data,
            ' without evaluating the alias.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("ZrazkaArchiv")
        End Get
    End Property

    Private _sumaPovysCistyPrijem As Decimal
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "SumaPovysCistyPrijem", "Suma povyš čistý príjem")>
    <ShowInGrid()>
    Public Property SumaPovysCistyPrijem() As Decimal
        Get
            Return _sumaPovysCistyPrijem
        End Get
        Set(value As Decimal)
            SetPropertyValue("SumaPovysCistyPrijem", _sumaPovysCistyPrijem, value)
        End Set
    End Property

    Private _sumaDBpovysCistyPrijem As Boolean
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "SumaDBpovysCistyPrijem", "Suma DB povyš. čistý príjem")>
    Public Property SumaDBpovysCistyPrijem() As Boolean
        Get
            Return _sumaDBpovysCistyPrijem
        End Get
        Set(value As Boolean)
            SetPropertyValue("SumaDBpovysCistyPrijem", _sumaDBpovysCistyPrijem, value)
        End Set
    End Property

    ''' <summary>
    ''' Always empty for this type.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _zamestnanec As tPamKmen
    ''' <summary>
    ''' Other end of the Zamestnanec-PamZrazky association on tPamKmen, stored in the Zamestnanec
    ''' column.
    ''' </summary>
    <Association("Zamestnanec-PamZrazky", GetType(tPamKmen)), Persistent("Zamestnanec")>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so XPO treats the tZrazkyPriloha rows as parts of this record and deletes them
    ''' with it. The association name must match on the other side.
    ''' </summary>
    <Aggregated(), Association("Zrazky-Prilohy", GetType(tZrazkyPriloha))>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Prilohy", "Prilohy")>
    <Nekopirovat>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' Paired with tPamZrazkyArchiv.Zrazky by the Zrazky-Archiv association name. ZrazkaArchiv
    ''' reads the same rows through its own free-join expression, not through this collection.
    ''' </summary>
    <Aggregated(), Association("Zrazky-Archiv", GetType(tPamZrazkyArchiv))>
    <DXDisplayName(GetType(tPamZrazky), "EcoSunDataRes", "Archiv", "Archív")>
    <Nekopirovat>
    Public ReadOnly Property Archiv As XPCollectionSun
        Get
            Return GetCollection("Archiv")
        End Get
    End Property

#Region "Class Fields"
    ''' <summary>
    ''' Created lazily on first access and then shared by all callers; it carries only property-name
    ''' paths, no instance data.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new FieldsClass whose name is the nested path built by GetNestedName
    ''' from the current prefix. This lets callers chain member paths for criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Each constant matches the string given to SetPropertyValue or GetCollection for that
        ''' member, so a rename must change both.
        ''' </summary>
        Public Const ParametreFieldName As String = "Parametre"
        Public Const TypZrazkyFieldName As String = "TypZrazky"
        Public Const DruhZrazkyFieldName As String = "DruhZrazky"
        Public Const DatumDoruceniaFieldName As String = "DatumDorucenia"
        Public Const PoradieRiadkuFieldName As String = "PoradieRiadku"
        Public Const PoradieFieldName As String = "Poradie"
        Public Const DlznaSumaFieldName As String = "DlznaSuma"
        Public Const MesacneFieldName As String = "Mesacne"
        Public Const ZrazkaFieldName As String = "Zrazka"
        Public Const PoslednaZrazkaFieldName As String = "PoslednaZrazka"
        Public Const ZrazeneFieldName As String = "Zrazene"
        Public Const ZrazatDoFieldName As String = "ZrazatDo"
        Public Const ZostatokFieldName As String = "Zostatok"
        Public Const PopisFieldName As String = "Popis"
        Public Const VeritelFieldName As String = "Veritel"
        Public Const UcetZrazkyFieldName As String = "UcetZrazky"
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public Const MesacnaZrazkaFieldName As String = "MesacnaZrazka"
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"
        Public Const SpravaPrePrijimatelaFieldName As String = "SpravaPrePrijimatela"
        Public Const PrilohyFieldName As String = "Prilohy"
        Public Const ArchivFieldName As String = "Archiv"

        ''' <summary>
        ''' Parameterless form for the shared root instance, which has no path prefix.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Parametre() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ParametreFieldName))
            End Get
        End Property

        Public ReadOnly Property TypZrazky() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(TypZrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhZrazky() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DruhZrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumDorucenia() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DatumDoruceniaFieldName))
            End Get
        End Property

        Public ReadOnly Property PoradieRiadku() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoradieRiadkuFieldName))
            End Get
        End Property

        Public ReadOnly Property Poradie() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoradieFieldName))
            End Get
        End Property

        Public ReadOnly Property DlznaSuma() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(DlznaSumaFieldName))
            End Get
        End Property

        Public ReadOnly Property Mesacne() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MesacneFieldName))
            End Get
        End Property

        Public ReadOnly Property Zrazka() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkaFieldName))
            End Get
        End Property

        Public ReadOnly Property PoslednaZrazka() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PoslednaZrazkaFieldName))
            End Get
        End Property

        Public ReadOnly Property Zrazene() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazeneFieldName))
            End Get
        End Property

        Public ReadOnly Property ZrazatDo() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazatDoFieldName))
            End Get
        End Property

        Public ReadOnly Property Zostatok() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZostatokFieldName))
            End Get
        End Property

        Public ReadOnly Property Popis() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PopisFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns the related type's FieldsClass, so a path can continue into tOrganizacia
        ''' members.
        ''' </summary>
        Public ReadOnly Property Veritel() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(VeritelFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Same as Veritel, continuing the path into tBankovyUcet members.
        ''' </summary>
        Public ReadOnly Property UcetZrazky() As tBankovyUcet.FieldsClass
            Get
                Return New tBankovyUcet.FieldsClass(GetNestedName(UcetZrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property VariabilnySymbol() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property KonstantnySymbol() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property MesacnaZrazka() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MesacnaZrazkaFieldName))
            End Get
        End Property


        Public ReadOnly Property SpecifickySymbol() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property SpravaPrePrijimatela() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SpravaPrePrijimatelaFieldName))
            End Get
        End Property

        Public ReadOnly Property Prilohy() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public ReadOnly Property Archiv() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ArchivFieldName))
            End Get
        End Property

    End Class
#End Region

End Class
