' Defines the job-function code list record for the Pamiatka application, together with the
' validator that checks it. The constructor registers a tCisPracFunkciaPamValidator through
' ValidatorGlobal and hands the instance it returns to InitValidator, so each new record carries
' the three rules added in Init: code, name and category. The rules find their property through
' the shared Fields instance. Every Validacia first resets message and severity with
' NastavDefaultChybu before deciding. The remaining properties hold import and bonus settings, and
' no rule covers them.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data.Validacia.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.My.Resources

<NazovTabulky("Pracovná funkcia", "Pracovné funkcie")>
<Aplikacia(eAplikaciaTyp.Pamiatka)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Default)>
Public Class tCisPracFunkciaPam
    Inherits XpoEcoSun


#Region "Definícia objektu a jeho vlastností"

    ''' <summary>
    ''' Shared, non-persisted form types for editing and listing records; they belong to the class
    ''' as a whole, not to each record, and are not assigned here.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is built for each new record but passed through
        ' ValidatorGlobal.PridajValidator, and it is the returned instance that InitValidator
        ' attaches.
        Dim oValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisPracFunkciaPamValidator)
        MyBase.InitValidator(oValidator)
    End Sub


    Private _kod As String

    ''' <summary>
    ''' Size sets the persisted column length to 20; ValidaciaKod below requires the code to be
    ''' non-empty and unique.
    ''' </summary>
    <Size(20)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value in the backing field and raises the XPO change
            ' notification under the given name, so that string has to match the property name.
            SetPropertyValue("Kod", _kod, value)
        End Set
    End Property


    Private _nazov As String

    <Size(100)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' Category is stored as the enum; an underlying value of 0 counts as not entered and is
    ''' rejected by ValidaciaKategoria, and new records get THP_zamestnanci by default.
    ''' </summary>
    Private _kategoria As enumKategoriaCinnostPam

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "Kategoria", "Kategória")>
    Public Property Kategoria As enumKategoriaCinnostPam
        Get
            Return _kategoria
        End Get
        Set(ByVal value As enumKategoriaCinnostPam)
            SetPropertyValue("Kategoria", _kategoria, value)
        End Set
    End Property


    ''' <summary>
    ''' The Neimportovat flags for Saturdays, Sundays and overtime all start as False, and no rule
    ''' in this file checks them.
    ''' </summary>
    Private _neimportovatSobota As Boolean

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "NeimportovatSobota", "Neimportovať soboty")>
    Public Property NeimportovatSobota As Boolean
        Get
            Return _neimportovatSobota
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NeimportovatSobota", _neimportovatSobota, value)
        End Set
    End Property


    Private _neimportovatNedela As Boolean

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "NeimportovatNedela", "Neimportovať nedele")>
    Public Property NeimportovatNedela As Boolean
        Get
            Return _neimportovatNedela
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NeimportovatNedela", _neimportovatNedela, value)
        End Set
    End Property

    Private _neimportovatNadcas As Boolean

    <ShowInGrid()>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "NeimportovatNadcas", "Neimportovať nadčasy")>
    Public Property NeimportovatNadcas As Boolean
        Get
            Return _neimportovatNadcas
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NeimportovatNadcas", _neimportovatNadcas, value)
        End Set
    End Property

    ''' <summary>
    ''' GenerovatDochPremiu, CiastkaNaPremiu and OdchylkaPrePremiu form the attendance-bonus group
    ''' and are the only properties here marked ShowInGrid(InGrid.Always).
    ''' </summary>
    Private _generovatDochPremiu As Boolean

    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "GenerovatDochPremiu", "Generovať dochádz. prémiu")>
    Public Property GenerovatDochPremiu As Boolean
        Get
            Return _generovatDochPremiu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("GenerovatDochPremiu", _generovatDochPremiu, value)
        End Set
    End Property


    Private _ciastkaNaPremiu As Decimal

    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tCisPracFunkciaPam), "EcoSunDataRes", "CiastkaNaPremiu", "Čiastka na prémiu")>
    Public Property CiastkaNaPremiu As Decimal
        Get
            Return _ciastkaNaPremiu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CiastkaNaPremiu", _ciastkaNaPremiu, value)
        End Set
    End Property


    ''' <summary>
    ''' Reference to a tDefiniciaMzdovaPolozka record; it may stay Nothing, since no rule requires
    ''' it.
    ''' </summary>
    Private _odchylkaPrePremiu As tDefiniciaMzdovaPolozka

    <DXDisplayName(GetType(tCisPracFunkciaPam), "OdchylkaPrePremiu", "Odchýlka pre prémiu")>
    <ShowInGrid(InGrid.Always)>
    Public Property OdchylkaPrePremiu As tDefiniciaMzdovaPolozka
        Get
            Return _odchylkaPrePremiu
        End Get
        Set(ByVal value As tDefiniciaMzdovaPolozka)
            SetPropertyValue("OdchylkaPrePremiu", _odchylkaPrePremiu, value)
        End Set
    End Property


    ''' <summary>
    ''' Vráti obsah pre logovanie
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Cached FieldsClass instance, created on the first access to Fields and then shared by all
    ''' callers, including the validation rules below.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New tCisPracFunkciaPam.FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Typed criteria helpers: each property returns a new OperandProperty built from its matching
    ''' FieldName constant, so criteria and validators refer to columns without repeating literal
    ''' strings.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Takes a property name and passes it to the base, so GetNestedName builds names relative
        ''' to it; the cached Fields instance uses the parameterless constructor instead.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const KodFieldName As String = "Kod"
        Public ReadOnly Property Kod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property
        Public Const NazovFieldName As String = "Nazov"
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public Const KategoriaFieldName As String = "Kategoria"
        Public ReadOnly Property Kategoria() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KategoriaFieldName))
            End Get
        End Property
    End Class
#End Region


End Class

Public Class tCisPracFunkciaPamValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Rules are added in the order code, name, category, and each one takes its PropertyName from
    ''' tCisPracFunkciaPam.Fields.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaKod, Me)
        MyBase.PridajPravidlo(New ValidaciaNazov, Me)
        MyBase.PridajPravidlo(New ValidaciaKategoria, Me)
    End Sub

#Region "Definícia validácií"

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tCisPracFunkciaPam.Fields.Kod.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' A Nothing or empty code fails with the not-empty message that NastavDefaultChybu has
        ''' set. Otherwise ValidaciaDuplicityStlpca checks the Kod column, and a False result
        ''' switches the message to the duplicate-code text. Only a non-empty code that is not a
        ''' duplicate clears the severity to None.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oCisPracFunk As tCisPracFunkciaPam = BussinessObjekt
            If String.IsNullOrEmpty(oCisPracFunk.Kod) Then
                Return False
            Else
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(tCisPracFunkciaPam.Fields.Kod.PropertyName, Nothing, False, Nothing) Then
                    Sprava = My.Resources.Duplicitný_kód
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tCisPracFunkciaPam.Fields.Nazov.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Follows the same pattern as ValidaciaKod, applied to Nazov: an empty name fails with the
        ''' not-empty message, a duplicate fails with Duplicitný_názov, and anything else passes
        ''' with severity None.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oCisPracFunk As tCisPracFunkciaPam = BussinessObjekt
            If String.IsNullOrEmpty(oCisPracFunk.Nazov) Then
                Return False
            Else
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(tCisPracFunkciaPam.Fields.Nazov.PropertyName, Nothing, False, Nothing) Then
                    Sprava = My.Resources.Duplicitný_názov
                    TypChyby = ErrorType.Critical
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class


    Public Class ValidaciaKategoria
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tCisPracFunkciaPam.Fields.Kategoria.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kategória musí byť zadaná!"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Gives a newly created record the THP_zamestnanci category, so it passes
        ''' ValidaciaKategoria without user input; a Nothing object is left alone.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If Not BussinessObjekt Is Nothing Then
                Dim oPracFunk As tCisPracFunkciaPam = BussinessObjekt
                Using oUow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    oPracFunk.Kategoria = enumKategoriaCinnostPam.THP_zamestnanci
                End Using
                oPracFunk = Nothing
            End If
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim kategoria As tCisPracFunkciaPam = BussinessObjekt
        End Sub

        ''' <summary>
        ''' Compares the enum with 0 and treats that value as unset, so any other value passes,
        ''' including numbers outside the named members. The failure uses Critical severity and a
        ''' fixed Slovak text rather than a resource string.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oCategoria As tCisPracFunkciaPam = BussinessObjekt
            If oCategoria.Kategoria = 0 Then
                TypChyby = ErrorType.Critical
                Sprava = "Kategória musí byť zadaná!"
                Return False
            Else
                Return True
            End If
        End Function

    End Class

#End Region

End Class
