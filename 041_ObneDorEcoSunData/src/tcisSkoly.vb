' Defines the school code list record for the Pamiatka application, with code, name, town and type
' columns. CelyNazov is computed and read-only. Its PersistentAlias expression builds a display
' name from Kod, Nazov and Mesto, so it can be used in query criteria and sorting, while the
' getter evaluates the same expression on the loaded object. No validator is attached, and the
' shared Fields instance supplies typed references for all five properties.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Interfaces
Imports ObneDor.Fw.Base

''' <summary>
''' Číselník škôl
''' </summary>
''' <remarks></remarks>
<NazovTabulkyAttribute("Škola", "Školy")>
<Aplikacia(eAplikaciaTyp.Pamiatka)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Default)>
Public Class tcisSkoly

    Inherits XpoEcoSun

#Region "Definícia objektu a jeho vlastností"

    ''' <summary>
    ''' Formulár pre editáciu
    ''' </summary>
    ''' <remarks></remarks>
    <NonPersistent()> Public Shared EditForm As Type

    ''' <summary>
    ''' Formulár pre zobrazenie zoznamu
    ''' </summary>
    ''' <remarks></remarks>
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _kod As String

    ''' <summary>
    ''' Column lengths follow the Size attributes: 20 for Kod, 200 for Nazov, 100 for Mesto and 10
    ''' for Typ.
    ''' </summary>
    <Size(20)>
    <DXDisplayName(GetType(tcisSkoly), "EcoSunDataRes", "Kod", "Kód")>
    <ShowInGrid()>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Kod", _kod, value)
        End Set
    End Property

    Private _nazov As String

    <Size(200)>
    <DXDisplayName(GetType(tcisSkoly), "EcoSunDataRes", "Nazov", "Názov")>
    <ShowInGrid()>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _mesto As String

    <Size(100)>
    <DXDisplayName(GetType(tcisSkoly), "EcoSunDataRes", "Mesto", "Mesto")>
    <ShowInGrid()>
    Public Property Mesto As String
        Get
            Return _mesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Mesto", _mesto, value)
        End Set
    End Property

    Private _typ As String

    <Size(10)>
    <DXDisplayName(GetType(tcisSkoly), "EcoSunDataRes", "Typ", "Typ")>
    <ShowInGrid()>
    Public Property Typ As String
        Get
            Return _typ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Celý nazov
    ''' </summary>
    ''' <remarks></remarks>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',concat(concat(trim(Kod),IIf(IsNullOrEmpty(Nazov),'',concat('-',trim(Nazov), IIf(IsNullOrEmpty(Mesto),'',concat(', ',trim(Mesto)))))))))")>
    <DXDisplayName(GetType(tcisSkoly), "EcoSunDataRes", "CelyNazov", "Celý názov")>
    <ShowInGrid()>
    Public ReadOnly Property CelyNazov As String
        Get
            ' Evaluates the PersistentAlias expression: trimmed Kod, then '-' and trimmed Nazov,
            ' then ', ' and trimmed Mesto, each part added only when it is non-empty. For example,
            ' Kod ' A1 ', Nazov 'Gymnázium' and Mesto 'Nitra' give 'A1-Gymnázium, Nitra'. Mesto
            ' sits inside the Nazov branch, so an empty Nazov drops the town and yields just 'A1'.
            ' An empty Kod yields '' whatever the other values are, and Typ plays no part.
            Return EvaluateAlias("CelyNazov")
        End Get
    End Property

#End Region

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
    ''' Created on the first access to Fields and reused afterwards by every caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New tcisSkoly.FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new OperandProperty built from its FieldName constant through
    ''' GetNestedName; the parameterless constructor is the one the cached Fields instance uses.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()

        End Sub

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
        Public Const MestoFieldName As String = "Mesto"
        Public ReadOnly Property Mesto() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MestoFieldName))
            End Get
        End Property
        Public Const TypFieldName As String = "Typ"
        Public ReadOnly Property Typ() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypFieldName))
            End Get
        End Property
        ''' <summary>
        ''' CelyNazov is exposed here too, so criteria can filter on the alias expression in the
        ''' same way as on a stored column.
        ''' </summary>
        Public Const CelyNazovFieldName As String = "CelyNazov"
        Public ReadOnly Property CelyNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovFieldName))
            End Get
        End Property
    End Class

End Class
