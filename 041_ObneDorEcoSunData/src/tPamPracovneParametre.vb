' Persists a tPamPracovneParametre record through XPO: CestaVFPPam, an unlimited-length text, and
' five Boolean switches, namely ImportAktualneObdobie and four PrepocitatOdvody flags. Each setter
' passes through SetPropertyValue so the unit of work tracks edits. The nested FieldsClass and the
' shared Fields property provide typed OperandProperty objects for building CriteriaOperator
' filters, but only for CestaVFPPam and ImportAktualneObdobie.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.PAM), NazovTabulky("Pracovné parametre", "Pracovné parametre")>
Public Class tPamPracovneParametre
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    Dim _cestaVFPPam As String
    ''' <summary>
    ''' Size(-1) maps the column as unlimited length. The ShowInGrid argument combines two InGrid
    ''' flags with Or, and every property in this class uses the same pair.
    ''' </summary>
    <Size(-1), ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "CestaVFPPam", "Cesta VFP PAM")>
    Public Property CestaVFPPam() As String
        Get
            Return _cestaVFPPam
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(CestaVFPPam), _cestaVFPPam, value)
        End Set
    End Property

    Dim _importAktualneObdobie As Boolean
    <ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "ImportAktualneObdobie", "Import aktuálne obdobie")>
    Public Property ImportAktualneObdobie() As Boolean
        Get
            Return _importAktualneObdobie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ImportAktualneObdobie), _importAktualneObdobie, value)
        End Set
    End Property

    Dim _prepocitatOdvodyZP As Boolean
    <ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "PrepocitatOdvodyZP", "Prepočítať odvody ZP")>
    Public Property PrepocitatOdvodyZP() As Boolean
        Get
            Return _prepocitatOdvodyZP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrepocitatOdvodyZP), _prepocitatOdvodyZP, value)
        End Set
    End Property

    Dim _prepocitatOdvodySP As Boolean
    <ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "PrepocitatOdvodySP", "Prepočítať odvody SP")>
    Public Property PrepocitatOdvodySP() As Boolean
        Get
            Return _prepocitatOdvodySP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrepocitatOdvodySP), _prepocitatOdvodySP, value)
        End Set
    End Property

    Dim _prepocitatOdvodySPNep As Boolean
    <ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "PrepocitatOdvodySPNep", "Prepočítať odvody SP VPP")>
    Public Property PrepocitatOdvodySPNep() As Boolean
        Get
            Return _prepocitatOdvodySPNep
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrepocitatOdvodySPNep), _prepocitatOdvodySPNep, value)
        End Set
    End Property

    Dim _prepocitatOdvodyZPDiv As Boolean
    <ShowInGrid(InGrid.Editacia Or InGrid.PoziciaData), DXDisplayName(GetType(tPamPracovneParametre), "EcoSunDataRes", "PrepocitatOdvodyZPDiv", "Prepočítať odvody ZP dividendy")>
    Public Property PrepocitatOdvodyZPDiv() As Boolean
        Get
            Return _prepocitatOdvodyZPDiv
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrepocitatOdvodyZPDiv), _prepocitatOdvodyZPDiv, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Follows XPO's fields pattern: built without a name, it yields top-level property names;
    ''' built with a property name, it yields nested paths through GetNestedName. The four
    ''' PrepocitatOdvody properties have no entries here.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants must equal the persistent property names, because criteria are resolved
        ''' by name when the query runs.
        ''' </summary>
        Public Const CestaVFPPamFieldName As String = "CestaVFPPam"
        Public Const ImportAktualneObdobieFieldName As String = "ImportAktualneObdobie"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property CestaVFPPam() As OperandProperty
            Get
                ' Creates a new OperandProperty on each read. Fields.CestaVFPPam yields the path
                ' CestaVFPPam, while a FieldsClass built with a property name P yields
                ' P.CestaVFPPam.
                Return New OperandProperty(GetNestedName(CestaVFPPamFieldName))
            End Get
        End Property

        Public ReadOnly Property ImportAktualneObdobie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportAktualneObdobieFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Creates the shared FieldsClass on the first read and returns that same instance afterwards.
    ''' It is built without a property name, so its operands address this class's own properties
    ''' directly.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

End Class
