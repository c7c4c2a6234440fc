' Two XPO persistent classes and a validator. tPamMzdove stores an amount (Ciastka) for a wage
' item linked to a tPamPracovnyPomer through two separate associations. On each read outside a
' transaction, its wage item is re-resolved to the version valid in the application's current year
' and period. Its constructor attaches tPamMzdoveValidator, whose three rules require a wage item,
' a non-zero amount and an employment relationship. tPamMzdyRekapitulacia is a flat row of a
' recapitulation work table, keyed by year, month and row number and holding labels, three values
' and a bold flag. Both classes expose a lazily created shared FieldsClass that builds criteria
' operands from property paths.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Global
Imports System.ComponentModel

''' <summary>
''' Základné mzdové položky
''' </summary>
<NazovTabulky("Základná mzdová položka", "Základné mzdové položky")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.SPM)>
Public Class tPamMzdove
    Inherits XpoEcoSunPlatnyOdDo

    ''' <summary>
    ''' Shared Type slots for the edit and grid forms; NonPersistent keeps XPO from treating them as
    ''' mapped members, and nothing in this class assigns them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Passes the validator through ValidatorGlobal.PridajValidator and binds whatever it returns
    ''' to this object via InitValidator, so the rules in tPamMzdoveValidator run for every
    ''' tPamMzdove created this way.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim a As ValidatorBase
        a = ValidatorGlobal.PridajValidator(New tPamMzdoveValidator)
        InitValidator(a)
    End Sub

    'Mzdová položka
    Private _mzdovaPolozka As tDefiniciaMzdovaPolozka
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdove), "EcoSunDataRes", "MzdovaPolozka", "Mzdová položka")>
    Public Property MzdovaPolozka() As tDefiniciaMzdovaPolozka
        Get
            ' With no item assigned, the getter returns Nothing at once and skips the period
            ' lookup.
            If IsNothing(_mzdovaPolozka) Then Return _mzdovaPolozka
            ' During a transaction the stored reference is returned untouched, so a save works
            ' with exactly the object that was assigned.
            If Me.Session.InTransaction Then
                Return _mzdovaPolozka
            End If
            ' Re-resolves the item by its Kod to the record valid on day 1 of the current period:
            ' ROT.AppRok.Rok gives the year and ROT.Obdobie the month. For example, Obdobie 3
            ' gives the first day of month 3, and the filter is Kod=? with the stored item's code.
            ' The result is written straight to the field, bypassing SetPropertyValue, and
            ' replaces the stored reference even when it is Nothing. An Obdobie outside 1 to 12
            ' makes New Date throw.
            If Not CType(Me.Session, UnitOfWorkEcoSun).AplikaciaData Is Nothing Then
                _mzdovaPolozka = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tDefiniciaMzdovaPolozka), Me.Session, New Date(CInt(CType(CType(Me.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(CType(Me.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaBase).ROT.Obdobie, 1), CriteriaOperator.Parse("Kod=?", _mzdovaPolozka.Kod), Nothing)
            Else
                ' Without AplikaciaData the field is cleared. Every later read then returns
                ' Nothing through the first check, which also makes ValidaciaMzdovaPolozka fail.
                _mzdovaPolozka = Nothing
            End If
            Return _mzdovaPolozka
        End Get
        Set(value As tDefiniciaMzdovaPolozka)
            ' The setter stores the reference as given; period resolution happens only in the
            ' getter.
            SetPropertyValue(Of tDefiniciaMzdovaPolozka)(NameOf(MzdovaPolozka), _mzdovaPolozka, value)
        End Set
    End Property

    'Čiastka 
    Private _ciastka As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdove), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka() As Decimal
        Get
            Return _ciastka
        End Get
        Set(value As Decimal)
            ' Any decimal is stored, but ValidaciaCiastka rejects exactly zero.
            SetPropertyValue(Of Decimal)(NameOf(Ciastka), _ciastka, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed by XPO from the alias: the relationship's Cislo, a space, then the employee's
    ''' CeleMeno. It is read-only and has no backing field.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NazovPP", "Názov PP")>
    <PersistentAlias("Concat(PamPracovnyPomer.Cislo,' ',PamPracovnyPomer.Zamestnanec.CeleMeno)")>
    <ShowInGrid()>
    Public ReadOnly Property NazovPP() As String
        Get
            ' The value comes from evaluating the PersistentAlias expression against this object,
            ' so it follows PamPracovnyPomer, not the monthly association.
            Return EvaluateAlias("NazovPP").ToString
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriezviskoMenoTitul", "Priezvisko, meno, titul")>
    <PersistentAlias("PamPracovnyPomer.Zamestnanec.PriezviskoMenoTitul")>
    <ShowInGrid()>
    Public ReadOnly Property PriezviskoMenoTitul() As String
        Get
            ' Same alias mechanism, taking PriezviskoMenoTitul directly from the employee of
            ' PamPracovnyPomer.
            Return EvaluateAlias("PriezviskoMenoTitul").ToString
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, so this object contributes no text of its own to the log.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _pamPracovnyPomer As tPamPracovnyPomer
    ''' <summary>
    ''' One end of the "PracovnyPomer-ZakladneMzdovePolozky" association; ValidaciaPracovnyPomer
    ''' requires it to be set.
    ''' </summary>
    <Association("PracovnyPomer-ZakladneMzdovePolozky", GetType(tPamPracovnyPomer))>
    <DXDisplayName(GetType(tPamMzdove), "EcoSunDataRes", "PamPracovnyPomer", "PAM pracovný pomer")>
    Public Property PamPracovnyPomer() As tPamPracovnyPomer
        Get
            Return _pamPracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)(NameOf(PamPracovnyPomer), _pamPracovnyPomer, value)
        End Set
    End Property

    Private _pracovnyPomerMesiac As tPamPracovnyPomer
    ''' <summary>
    ''' A second association to the same type under a different name, so one tPamPracovnyPomer can
    ''' hold these items in two distinct collections. No rule here checks this reference.
    ''' </summary>
    <Association("PracovnyPomer-ZakladneMzdovePolozkyMesiac", GetType(tPamPracovnyPomer))>
    <DXDisplayName(GetType(tPamMzdove), "EcoSunDataRes", "PracovnyPomerMesiac", "Pracovný pomer mesiac")>
    Public Property PracovnyPomerMesiac() As tPamPracovnyPomer
        Get
            Return _pracovnyPomerMesiac
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)(NameOf(PracovnyPomerMesiac), _pracovnyPomerMesiac, value)
        End Set
    End Property

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused by all callers.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds criteria paths. Each property combines this instance's prefix with a field name
    ''' through GetNestedName, so nested FieldsClass objects chain into dotted paths such as
    ''' PamPracovnyPomer followed by a member of tPamPracovnyPomer.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass

        Public Const PamPracovnyPomerFieldName As String = "PamPracovnyPomer"
        ''' <summary>
        ''' The value "MzdovaPolozka" must match the property name exactly, or criteria built from
        ''' it will not resolve.
        ''' </summary>
        Public Const MzdovaPolozkaPomerFieldName As String = "MzdovaPolozka"
        Public Const CiastkaFieldName As String = "Ciastka"

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PamPracovnyPomer() As tPamPracovnyPomer.FieldsClass
            Get
                ' A new nested FieldsClass is created on each access, rooted at this path, so
                ' members of the related type can be addressed.
                Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PamPracovnyPomerFieldName))
            End Get
        End Property

        Public ReadOnly Property MzdovaPolozka() As tDefiniciaMzdovaPolozka.FieldsClass
            Get
                Return New tDefiniciaMzdovaPolozka.FieldsClass(GetNestedName(MzdovaPolozkaPomerFieldName))
            End Get
        End Property

        Public ReadOnly Property Ciastka() As OperandProperty
            Get
                ' A new OperandProperty is created on each access, for use in CriteriaOperator
                ' expressions.
                Return New OperandProperty(GetNestedName(CiastkaFieldName))
            End Get
        End Property

    End Class

End Class

''' <summary>
''' Holds the rule set for tPamMzdove. The rules are registered in Init, not in the constructor.
''' </summary>
Public Class tPamMzdoveValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Rules are registered in this order: wage item, amount, employment relationship.
        PridajPravidlo(New ValidaciaMzdovaPolozka(), Me)
        PridajPravidlo(New ValidaciaCiastka(), Me)
        PridajPravidlo(New ValidaciaPracovnyPomer(), Me)
    End Sub
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim M As tPamMzdove = BussinessObjekt
        ' New-record handling is left entirely to the base validator.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Every rule here follows the same pattern. Validacia first resets Sprava and a Critical
    ''' TypChyby through NastavDefaultChybu, and it clears TypChyby to None only when the check
    ''' passes. A False result therefore always carries the Critical message.
    ''' </summary>
    Private Class ValidaciaPracovnyPomer
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "PamPracovnyPomer"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pracovný pomer musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim M As tPamMzdove = BussinessObjekt
            ' Only a Nothing reference fails; PracovnyPomerMesiac is not considered.
            If IsNothing(M.PamPracovnyPomer) Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Private Class ValidaciaMzdovaPolozka
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "MzdovaPolozka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Mzdová položka musí byť zadaná!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim M As tPamMzdove = BussinessObjekt
            ' This read goes through the resolving getter. If the item has no version valid in the
            ' current period, or there is no AplikaciaData, the rule fails even though a reference
            ' was assigned.
            If IsNothing(M.MzdovaPolozka) Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Private Class ValidaciaCiastka
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "Ciastka"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Čiastka musí byť zadaná!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim M As tPamMzdove = BussinessObjekt
            ' Only exact zero fails: 0 is rejected, while -50 or 0.01 pass.
            If M.Ciastka = 0 Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

End Class

''' <summary>
''' PRac. tab. rekapitulácie
''' </summary>
<NazovTabulky("Prac. tab. rekapitulácie", "Prac. tab. rekapitulácie")>
<Aplikacia(eAplikaciaTyp.SPM)>
Public Class tPamMzdyRekapitulacia : Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form Type slots, as in tPamMzdove; they are not assigned here.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Unlike tPamMzdove, no validator is attached, so rows are saved without rule checks.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    'rok 
    Private _rok As Integer
    ''' <summary>
    ''' Rok and Mesiac are indexed to support filtering rows by period.
    ''' </summary>
    <Indexed()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Rok), _rok, value)
        End Set
    End Property

    'mesiac 
    Private _mesiac As Integer
    <Indexed()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac() As Integer
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Mesiac), _mesiac, value)
        End Set
    End Property

    'hospodárske stredisko
    Private _hs As tHS
    ''' <summary>
    ''' The HS reference is stored without ShowInGrid and has no FieldsClass entry.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "HS", "Hospodárske stredisko")>
    Public Property HS() As tHS
        Get
            Return _hs
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)(NameOf(HS), _hs, value)
        End Set
    End Property

    'skupina HS
    Private _hSSkupina As tHsSkupina
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "HSSkupina", "Skupina HS")>
    Public Property HSSkupina() As tHsSkupina
        Get
            Return _hSSkupina
        End Get
        Set(value As tHsSkupina)
            SetPropertyValue(Of tHsSkupina)(NameOf(HSSkupina), _hSSkupina, value)
        End Set
    End Property

    'cislo riadku
    Private _cisloRiadku As Integer
    ''' <summary>
    ''' Row order within a period is carried by this number; nothing here enforces uniqueness.
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "CisloRiadku", "Číslo riadku")>
    Public Property CisloRiadku() As Integer
        Get
            Return _cisloRiadku
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(CisloRiadku), _cisloRiadku, value)
        End Set
    End Property

    'Skratka 
    Private _Skratka As String
    ''' <summary>
    ''' Size(20) sets the column length for Skratka.
    ''' </summary>
    <Size(20)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "Skratka", "Skratka")>
    Public Property Skratka As String
        Get
            Return _Skratka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Skratka), _Skratka, value)
        End Set
    End Property

    'Nazov 
    Private _Nazov As String
    ''' <summary>
    ''' Nazov gets a 200-character column.
    ''' </summary>
    <Size(200)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    'Hodnota 
    Private _Hodnota As Decimal
    ''' <summary>
    ''' Hodnota, HodnotaPravidelne and HodnotaNepravidelne are stored independently; no shown code
    ''' ties the total to the two parts.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "Hodnota", "Hodnota")>
    Public Property Hodnota As Decimal
        Get
            Return _Hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Hodnota), _Hodnota, value)
        End Set
    End Property

    'HodnotaPravidelne 
    Private _HodnotaPravidelne As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "HodnotaPravidelne", "Hodnota pravidelne")>
    Public Property HodnotaPravidelne As Decimal
        Get
            Return _HodnotaPravidelne
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HodnotaPravidelne), _HodnotaPravidelne, value)
        End Set
    End Property

    'HodnotaNepravidelne 
    Private _HodnotaNepravidelne As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "HodnotaNepravidelne", "Hodnota nepravidelne")>
    Public Property HodnotaNepravidelne As Decimal
        Get
            Return _HodnotaNepravidelne
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HodnotaNepravidelne), _HodnotaNepravidelne, value)
        End Set
    End Property


    'TučnePismo 
    Private _TucnePismo As Boolean
    ''' <summary>
    ''' A display flag stored per row.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyRekapitulacia), "EcoSunDataRes", "TucnePismo", "Tučné písmo")>
    Public Property TucnePismo As Boolean
        Get
            Return _TucnePismo
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(TucnePismo), _TucnePismo, value)
        End Set
    End Property

    'Mesiace 
    Private _mesiace As String
    ''' <summary>
    ''' Limited to 100 characters, unlike Strediska and PracovnePomery, which use unlimited-size
    ''' columns.
    ''' </summary>
    <Size(100)>
    Public Property Mesiace() As String
        Get
            Return _mesiace
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Mesiace), _mesiace, value)
        End Set
    End Property

    'Strediska 
    Private _strediska As String
    <Size(SizeAttribute.Unlimited)>
    Public Property Strediska() As String
        Get
            Return _strediska
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Strediska), _strediska, value)
        End Set
    End Property

    'PracovnePomery 
    Private _pracovnePomery As String
    <Size(SizeAttribute.Unlimited)>
    Public Property PracovnePomery() As String
        Get
            Return _pracovnePomery
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(PracovnePomery), _pracovnePomery, value)
        End Set
    End Property

    ''' <summary>
    ''' Empty, as in tPamMzdove.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Lazily created once and shared by every caller.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Derives from XPObjectBase.FieldsClass rather than the dated-record base used by tPamMzdove.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const RokFieldName As String = "Rok"
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const CisloRiadkuFieldName As String = "CisloRiadku"
        Public Const SkratkaFieldName As String = "Skratka"
        Public Const NazovFieldName As String = "Nazov"
        Public Const HodnotaFieldName As String = "Hodnota"
        Public Const HodnotaPravidelneFieldName As String = "HodnotaPravidelne"
        Public Const HodnotaNepravidelneFieldName As String = "HodnotaNepravidelne"
        Public Const TucnePismoFieldName As String = "TucnePismo"

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Rok() As FieldsClass
            Get
                ' Rok and Mesiac return a new FieldsClass rooted at their path, while the other
                ' members return a plain OperandProperty.
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property

        Public ReadOnly Property Mesiac() As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(MesiacFieldName))
            End Get
        End Property

        ''' <summary>
        ''' A new OperandProperty is built on each access from the prefixed field name.
        ''' </summary>
        Public ReadOnly Property CisloRiadku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloRiadkuFieldName))
            End Get
        End Property

        Public ReadOnly Property Skratka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkratkaFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property Hodnota As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodnotaFieldName))
            End Get
        End Property

        Public ReadOnly Property HodnotaPravidelne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodnotaPravidelneFieldName))
            End Get
        End Property

        Public ReadOnly Property HodnotaNepravidelne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HodnotaNepravidelneFieldName))
            End Get
        End Property

        Public ReadOnly Property TucnePismo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TucnePismoFieldName))
            End Get
        End Property

    End Class


End Class
