' Defines a persistent business entity for a social insurance institution, built on the
' organization entity with its own table. It adds a payer number, payment symbols, two storage
' texts for reports and notices, a responsible person, a state and two flags. Every setter goes
' through XPO's SetPropertyValue, so changes are recorded under the given property name. A
' validator is attached at construction. The nested FieldsClass, reached through the lazily
' created shared Fields, builds criteria operands. ClearReferences gives parameter objects of type
' tPamKmenParametre extra handling before the base logic runs.
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' With OwnTable inheritance, XPO stores these properties in a table of their own, linked to the
''' rows of the tOrganizacia part.
''' </summary>
<NazovTabulky("Sociálna poisťovňa", "Sociálne poisťovne")> <Aplikacia(eAplikaciaTyp.Ekonomika)> <TypTabulky(TypTabulkyAttribute.Ciselnik.Business)> <MapInheritance(DevExpress.Xpo.MapInheritanceType.OwnTable)>
Public Class tSocPoistovna
    Inherits tOrganizacia

#Region "Class specific code"

    ''' <summary>
    ''' Both form types are Shared, so one value holds for the whole type. NonPersistent keeps them
    ''' out of the database mapping.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Runs after the base constructor has bound the session. Each new instance builds a fresh
        ' validator, passes it to ValidatorGlobal.PridajValidator, and hands the result to
        ' InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tSocPoistovnaValidator))
    End Sub

#End Region

#Region "Properties"

    Private _spCisloPlatitela As String
    ''' <summary>
    ''' SizeAttribute(10) limits the mapped column to 10 characters. Longer values do not fit the
    ''' column.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "SpCisloPlatitela", "Číslo platiteľa"), SizeAttribute(10)> <ShowInGrid(InGrid.Show)>
    Public Property SpCisloPlatitela() As String
        Get
            Return _spCisloPlatitela
        End Get
        Set(ByVal value As String)
            ' The name string must match the property name exactly, or change tracking and the
            ' Fields operands point at a different member.
            SetPropertyValue("SpCisloPlatitela", _spCisloPlatitela, value)
        End Set
    End Property

    Private _variabilnySymbol As String
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol"), SizeAttribute(10)> <ShowInGrid(InGrid.Show)>
    Public Property VariabilnySymbol() As String
        Get
            Return _variabilnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VariabilnySymbol", _variabilnySymbol, value)
        End Set
    End Property

    Private _konstantnySymbol As String
    ''' <summary>
    ''' This symbol is capped at 4 characters, while the other symbols allow 10.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "KonstantnySymbol", "Konš. symbol"), SizeAttribute(4)> <ShowInGrid(InGrid.Show)>
    Public Property KonstantnySymbol() As String
        Get
            Return _konstantnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    Private _specifickySymbol As String
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "SpecifickySymbol", "Špec. symbol"), SizeAttribute(10)> <ShowInGrid(InGrid.Show)>
    Public Property SpecifickySymbol() As String
        Get
            Return _specifickySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    Private _UlozenieVykazov As String
    ''' <summary>
    ''' Allows 255 characters, which is wider than the symbol fields.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "UlozenieVykazov", "Uloženie výkazov"), SizeAttribute(255)> <ShowInGrid(InGrid.Show)>
    Public Property UlozenieVykazov() As String
        Get
            Return _UlozenieVykazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UlozenieVykazov", _UlozenieVykazov, value)
        End Set
    End Property

    Private _UlozenieOznameni As String
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "UlozenieOznameni", "Uloženie oznámení"), SizeAttribute(255)> <ShowInGrid(InGrid.Show)>
    Public Property UlozenieOznameni() As String
        Get
            Return _UlozenieOznameni
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UlozenieOznameni", _UlozenieOznameni, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another persistent object, which XPO maps as a key to the person's row.
    ''' </summary>
    Private _zodpovednaOsoba As tOsoba
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "ZodpovednaOsoba", "Zodpovedná osoba")> <ShowInGrid(InGrid.Show)>
    Public Property ZodpovednaOsoba() As tOsoba
        Get
            Return _zodpovednaOsoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("ZodpovednaOsoba", _zodpovednaOsoba, value)
        End Set
    End Property

    Private _statPoistovne As tStat
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "StatPoistovne", "Štát poisťovne")> <ShowInGrid(InGrid.Show)>
    Public Property StatPoistovne() As tStat
        Get
            Return _statPoistovne
        End Get
        Set(ByVal value As tStat)
            SetPropertyValue("StatPoistovne", _statPoistovne, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike the properties above, neither flag carries ShowInGrid.
    ''' </summary>
    Private _maObecnuPoliciu As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "MaObecnuPoliciu", "Zriaďovateľ má obecnú políciu")>
    Public Property MaObecnuPoliciu As Boolean
        Get
            Return _maObecnuPoliciu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MaObecnuPoliciu", _maObecnuPoliciu, value)
        End Set
    End Property

    Private _potravinovaSpolocnost As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSocPoistovna), "EcoSunDataRes", "PotravinovaSpolocnost", "Potravinová spoločnosť")>
    Public Property PotravinovaSpolocnost As Boolean
        Get
            Return _potravinovaSpolocnost
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PotravinovaSpolocnost", _potravinovaSpolocnost, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' For a tPamKmenParametre holder, the member is cleared directly and KontrolovatReferencie is
    ''' switched off. Every holder, matching or not, then goes through the base implementation,
    ''' whose result is returned.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tPamKmenParametre Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            DirectCast(theObject, tPamKmenParametre).KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Log entries name the record by the inherited Nazov alone.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on first access and reused by every later caller.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits tOrganizacia.FieldsClass

        ''' <summary>
        ''' Used for the root instance, where operands name the properties directly.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' The name passed here becomes a prefix for GetNestedName. For example, an instance built
        ''' with "Poistovna" yields operands for paths such as Poistovna.SpCisloPlatitela, which
        ''' filter through a reference.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property SpCisloPlatitela() As OperandProperty
            Get
                ' A new operand is built on each read, so callers can combine it freely into
                ' criteria.
                Return New OperandProperty(GetNestedName(SpCisloPlatitelaFieldName))
            End Get
        End Property

        Public ReadOnly Property VariabilnySymbol() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property KonstantnySymbol() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property SpecifickySymbol() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property DefinicieOdvodov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DefinicieOdvodovFieldName))
            End Get
        End Property

        Public ReadOnly Property UlozenieVykazov() As OperandProperty
            Get
                ' Uses a literal instead of a FieldName constant. It must stay in step with the
                ' property name if that is renamed.
                Return New OperandProperty(GetNestedName("UlozenieVykazov"))
            End Get
        End Property


        Public ReadOnly Property UlozenieOznameni() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("UlozenieOznameni"))
            End Get
        End Property

        Public ReadOnly Property ZodpovednaOsoba() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZodpovednaOsobaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' These constants must equal the names given to SetPropertyValue. StatPoistovne,
        ''' MaObecnuPoliciu and PotravinovaSpolocnost have no operand or constant here, so criteria
        ''' on them need their names written out.
        ''' </summary>
        Public Const SpCisloPlatitelaFieldName As String = "SpCisloPlatitela"
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"
        Public Const DefinicieOdvodovFieldName As String = "DefinicieOdvodov"
        Public Const ZodpovednaOsobaFieldName As String = "ZodpovednaOsoba"
    End Class
End Class
