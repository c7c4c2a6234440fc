' Defines the dated health-insurance contribution table (minimum and maximum assessment bases,
' employee, employer and dividend rates, their reduced variants and a linked tStat) as an XPO
' persistent class, plus a validator for the separate tZdravPoistovna class. Each property setter
' goes through SetPropertyValue so XPO tracks changes. The shared Fields object gives typed
' criteria operands for building filters. The validator registers one rule that rejects an empty
' or duplicate insurer code and sets the message and severity that go with each outcome.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSunData)>
<NazovTabulky("ZP výška odvodu", "ZP výšky odvodov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tZdravPoistovnaOdvody
    Inherits XpoEcoSunPlatnyOd


    ''' <summary>
    ''' Overridden so that every record yields String.Empty for this member.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Shared Type slots, one per class rather than per record; NonPersistent keeps them out of the
    ''' mapped columns.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Every instance is bound to the given EcoSun unit of work through the base constructor.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Properties"

    Private _minimalnyVZ As Decimal
    ''' <summary>
    ''' DXDisplayName looks the caption up under this key in EcoSunDataRes and falls back to the
    ''' Slovak text; the same pattern holds for each property below.
    ''' </summary>
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "MinimalnyVZ", "Minimálny VZ")>
    Public Property MinimalnyVZ() As Decimal
        Get
            Return _minimalnyVZ
        End Get
        Set(value As Decimal)
            ' SetPropertyValue stores the value in the backing field and raises XPO change
            ' notification, so assigning the field directly would skip change tracking.
            SetPropertyValue("MinimalnyVZ", _minimalnyVZ, value)
        End Set
    End Property

    Private _maximalnyVZ As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "MaximalnyVZ", "Maximálny VZ")>
    Public Property MaximalnyVZ() As Decimal
        Get
            Return _maximalnyVZ
        End Get
        Set(value As Decimal)
            SetPropertyValue("MaximalnyVZ", _maximalnyVZ, value)
        End Set
    End Property

    Private _maximalnyVZDividendy As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "MaximalnyVZDividendy", "Ročný max. VZ pre dividendy")>
    Public Property MaximalnyVZDividendy() As Decimal
        Get
            Return _maximalnyVZDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("MaximalnyVZDividendy", _maximalnyVZDividendy, value)
        End Set
    End Property

    Private _odvodZamestnanec As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodZamestnanec", "Výška odvodu zamestnanca")>
    Public Property OdvodZamestnanec() As Decimal
        Get
            Return _odvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdvodZamestnanec", _odvodZamestnanec, value)
        End Set
    End Property


    Private _odvodDividendy As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodDividendy", "Výška odvodu dividendy")>
    Public Property OdvodDividendy() As Decimal
        Get
            Return _odvodDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdvodDividendy", _odvodDividendy, value)
        End Set
    End Property

    Private _odvodZamestnavatel As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodZamestnavatel", "Výška odvodu zamestnávateľa")>
    Public Property OdvodZamestnavatel() As Decimal
        Get
            Return _odvodZamestnavatel
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdvodZamestnavatel", _odvodZamestnavatel, value)
        End Set
    End Property

    Private _odvodZamestnanecZnizeny As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodZamestnanecZnizeny", "Výška odvodu zamestnanca znížená")>
    Public Property OdvodZamestnanecZnizeny() As Decimal
        Get
            Return _odvodZamestnanecZnizeny
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdvodZamestnanecZnizeny", _odvodZamestnanecZnizeny, value)
        End Set
    End Property

    Private _odvodZamestnavatelZnizeny As Decimal
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodZamestnavatelZnizeny", "Výška odvodu zamestnávateľa znížená")>
    Public Property OdvodZamestnavatelZnizeny() As Decimal
        Get
            Return _odvodZamestnavatelZnizeny
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdvodZamestnavatelZnizeny", _odvodZamestnavatelZnizeny, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the decimal amounts above, this holds a reference to a tStat object.
    ''' </summary>
    Private _odvodPreStat As tStat
    <DXDisplayName(GetType(tZdravPoistovnaOdvody), "EcoSunDataRes", "OdvodPreStat", "Štat odvodu")>
    Public Property OdvodPreStat() As tStat
        Get
            Return _odvodPreStat
        End Get
        Set(value As tStat)
            SetPropertyValue("OdvodPreStat", _odvodPreStat, value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' The FieldsClass instance is created on first access and the same object is returned on later
    ''' calls.
    ''' </summary>
    Public Overloads Shared ReadOnly Property Fields As tZdravPoistovnaOdvody.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New tZdravPoistovnaOdvody.FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As tZdravPoistovnaOdvody.FieldsClass

    ''' <summary>
    ''' Extends the base field set, so inherited field operands stay reachable alongside the ones
    ''' declared here.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOd.FieldsClass

        ''' <summary>
        ''' Constant names must match the property names used in SetPropertyValue, or criteria built
        ''' from them will not resolve.
        ''' </summary>
        Public Const MinimalnyVZFieldName As String = "MinimalnyVZ"
        Public Const MaximalnyVZFieldName As String = "MaximalnyVZ"
        Public Const MaximalnyVZDividendyFieldName As String = "MaximalnyVZDividendy"

        Public Const OdvodZamestnanecFieldName As String = "OdvodZamestnanec"
        Public Const OdvodZamestnavatelFieldName As String = "OdvodZamestnavatel"
        Public Const OdvodZamestnanecZnizenyFieldName As String = "OdvodZamestnanecZnizeny"
        Public Const OdvodZamestnavatelZnizenyFieldName As String = "OdvodZamestnavatelZnizeny"


        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each getter returns a new OperandProperty whose name comes from GetNestedName, which the
        ''' base resolves against the path this FieldsClass was created with.
        ''' </summary>
        Public ReadOnly Property MinimalnyVZ() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MinimalnyVZFieldName))
            End Get
        End Property
        Public ReadOnly Property MaximalnyVZ() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MaximalnyVZFieldName))
            End Get
        End Property
        Public ReadOnly Property MaximalnyVZDividendy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MaximalnyVZDividendyFieldName))
            End Get
        End Property


        Public ReadOnly Property OdvodZamestnanec() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdvodZamestnanecFieldName))
            End Get
        End Property
        Public ReadOnly Property OdvodZamestnavatel() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdvodZamestnavatelFieldName))
            End Get
        End Property
        Public ReadOnly Property OdvodZamestnanecZnizeny() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdvodZamestnanecZnizenyFieldName))
            End Get
        End Property
        Public ReadOnly Property OdvodZamestnavatelZnizeny() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdvodZamestnavatelZnizenyFieldName))
            End Get
        End Property

    End Class
End Class

Public Class tZdravPoistovnaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Base initialization runs first, then the single code rule is registered with this validator
    ''' as its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKod(), Me)
    End Sub

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            ' The rule is attached to the insurer-code property of tZdravPoistovna, not to any
            ' property of the contribution table above.
            Me.PropertyName = tZdravPoistovna.Fields.ZpKodPoistovne.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Kód_nesmie_byť_prázdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The object passed in must be a tZdravPoistovna; any other type makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the message and severity on every call, so an empty code fails with the
            ' empty-code text even when an earlier call left the duplicate text.
            Me.NastavDefaultChybu()
            Dim entita As tZdravPoistovna = CType(BussinessObjekt, tZdravPoistovna)

            ' Example: a code of "" or Nothing returns False with the Critical empty-code error
            ' set just above.
            If String.IsNullOrEmpty(entita.ZpKodPoistovne) Then
                Return False
            Else
                ' A False result from the duplicate-column check is treated as a duplicate code,
                ' and the message is switched to the duplicate text.
                Dim d = BussinessObjekt.ValidaciaDuplicityStlpca(tZdravPoistovna.Fields.ZpKodPoistovne.PropertyName)
                If d = False Then
                    Me.Sprava = My.Resources.Duplicitný_kód
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
                ' Severity is cleared only on this path, so a valid code, non-empty and not
                ' reported as duplicate, leaves no error on the editor.
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class
End Class
