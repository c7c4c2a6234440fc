' Persistent EcoSun code list with an indexed code, a description of at most 100 characters and a
' computed KodNazov that XPO evaluates from an alias expression, so it can appear in criteria and
' grids without a column of its own. FieldsClass exposes Kod and Popis as OperandProperty criteria
' operands, and one instance is cached in the shared Fields.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Systemovy)>
<NazovTabulkyAttribute("SKISCO08", "SKISCO08")>
Public Class tSKISCO08
    Inherits XpoEcoSun


    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Kod has no Size attribute, so XPO gives it the default string length; the Indexed attribute
    ''' adds a database index for lookups by code.
    ''' </summary>
    Private _kod As String
    <ObneDor.Fw.Data.ShowInGridAttribute(ObneDor.Fw.Data.InGrid.InGridNastaviet)>
    <IndexedAttribute()>
    <DXDisplayName(GetType(tSKISCO08), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set

            SetPropertyValue(Of String)("Kod", _kod, Value)
        End Set
    End Property

    Private _popis As String
    <SizeAttribute(100)>
    <ObneDor.Fw.Data.ShowInGridAttribute(ObneDor.Fw.Data.InGrid.InGridNastaviet)>
    <DXDisplayName(GetType(tSKISCO08), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set
            SetPropertyValue(Of String)("Popis", _popis, Value)
        End Set
    End Property

    ''' <summary>
    ''' Concat joins code, a space and description, e.g. Kod "2" with Popis "Manager" gives "2
    ''' Manager".
    ''' </summary>
    <PersistentAlias("Concat(Kod,' ',Popis)")>
    <DXDisplayName(GetType(tSKISCO08), "EcoSunDataRes", "KodNazov", "Kod názov")>
    <ShowInGridAttribute(ObneDor.Fw.Data.InGrid.All)>
    Public ReadOnly Property KodNazov() As String
        Get
            ' There is no backing field; EvaluateAlias computes the value from the PersistentAlias
            ' expression on each read.
            Return CStr(EvaluateAlias("KodNazov"))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Overloads shadows the inherited shared Fields of the same signature, so tSKISCO08.Fields
    ''' gives this type's FieldsClass.
    ''' </summary>
    Public Overloads Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Built on first access and reused afterwards.
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        ''' <summary>
        ''' NameOf keeps these constants equal to the property names if those are renamed.
        ''' </summary>
        Public Const KodFieldName As String = NameOf(Kod)
        Public Const PopisFieldName As String = NameOf(Popis)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As OperandProperty
            Get
                ' Unlike tOdvetvie's FieldsClass, this returns an OperandProperty that goes
                ' straight into a CriteriaOperator, so the path cannot be extended past Kod.
                Return New OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property

        Public ReadOnly Property Popis As OperandProperty
            Get
                ' Popis gets its operand the same way, from GetNestedName(PopisFieldName).
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
    End Class

End Class
