' Declares tDruhZariadeniaPHP, a tDruhZariadenia subtype whose extra columns live in the parent's
' table under ParentTable mapping. It adds a tCisVyrobca reference, a tDruhHasiva reference, three
' Decimal values and two 30-character strings, each written through SetPropertyValue so XPO
' records the change. Its FieldsClass extends the parent's operands and returns nested FieldsClass
' objects for both references, so criteria can reach into the related records by path.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Druh PHP", "Druhy PHP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaPHP
    Inherits tDruhZariadenia

    ''' <summary>
    ''' Shared form-type slots for this subtype, separate from those of the other tDruhZariadenia
    ''' subtypes and Nothing until assigned.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' Reference to tCisVyrobca without an Association, persisted as a foreign key; Nothing leaves
    ''' it empty.
    ''' </summary>
    Private _vyrobcaPhp As tCisVyrobca
    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "VyrobcaPhp", "Výrobca PHP")>
    Public Property VyrobcaPhp As tCisVyrobca
        Get
            Return _vyrobcaPhp
        End Get
        Set(ByVal value As tCisVyrobca)
            SetPropertyValue(NameOf(VyrobcaPhp), _vyrobcaPhp, value)
        End Set
    End Property

    ''' <summary>
    ''' Only this property carries Persistent and ShowInGrid among the PHP additions, but the others
    ''' are still mapped because XPO stores public read/write properties by default.
    ''' </summary>
    Private _druhHasiva As tDruhHasiva
    <Persistent(), Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "DruhHasiva", "Druh hasiva")>
    Public Property DruhHasiva() As tDruhHasiva
        Get
            Return _druhHasiva
        End Get
        Set(ByVal value As tDruhHasiva)
            SetPropertyValue(NameOf(DruhHasiva), _druhHasiva, value)
        End Set
    End Property

    ''' <summary>
    ''' VnutornyObjem, SkusobnyTlak and Hmotnost start at 0 and accept any Decimal, negatives
    ''' included; this class applies no unit or range.
    ''' </summary>
    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "VnutornyObjem", "Vnútorný objem")>
    Public Property VnutornyObjem As Decimal
        Get
            Return _VnutornyObjem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(VnutornyObjem), _VnutornyObjem, value)
        End Set
    End Property
    Private _VnutornyObjem As Decimal

    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "SkusobnyTlak", "Skušobný tlak")>
    Public Property SkusobnyTlak As Decimal
        Get
            Return _SkusobnyTlak
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SkusobnyTlak), _SkusobnyTlak, value)
        End Set
    End Property
    Private _SkusobnyTlak As Decimal

    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "Hmotnost", "Hmotnosť")>
    Public Property Hmotnost As Decimal
        Get
            Return _Hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Hmotnost), _Hmotnost, value)
        End Set
    End Property
    Private _Hmotnost As Decimal

    ''' <summary>
    ''' Size(30) bounds the column for PopisNadoby and for Vyhotovenie below; neither setter trims
    ''' its input.
    ''' </summary>
    <Size(30)>
    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "PopisNadoby", "Popis tl.nádoby")>
    Public Property PopisNadoby() As String
        Get
            Return _PopisNadoby
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PopisNadoby), _PopisNadoby, value)
        End Set
    End Property
    Private _PopisNadoby As String

    <Size(30)>
    <DXDisplayName(GetType(tDruhZariadeniaPHP), "EcoSunDataRes", "Vyhotovenie", "Vyhotovenie")>
    Public Property Vyhotovenie() As String
        Get
            Return _Vyhotovenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Vyhotovenie), _Vyhotovenie, value)
        End Set
    End Property
    Private _Vyhotovenie As String

#Region "Fields"
    ''' <summary>
    ''' Hides the parent's Fields and returns this FieldsClass, which keeps all inherited operands
    ''' and adds the PHP ones.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Helper class that is used to access field names in a (compiler) safe way.
    ''' </summary>
    Public Class FieldsClass
        Inherits tDruhZariadenia.FieldsClass


        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Returns tCisVyrobca's FieldsClass with the prefix VyrobcaPhp, so Fields.VyrobcaPhp.Nazov
        ''' yields an operand on VyrobcaPhp.Nazov for filtering these types by the referenced
        ''' record's name.
        ''' </summary>
        Public ReadOnly Property VyrobcaPhp As tCisVyrobca.FieldsClass
            Get
                Return New tCisVyrobca.FieldsClass(GetNestedName(NameOf(VyrobcaPhp)))
            End Get
        End Property
        ''' <summary>
        ''' Same pattern for DruhHasiva: any operand reached through this object carries the
        ''' DruhHasiva prefix.
        ''' </summary>
        Public ReadOnly Property DruhHasiva As tDruhHasiva.FieldsClass
            Get
                Return New tDruhHasiva.FieldsClass(GetNestedName(NameOf(DruhHasiva)))
            End Get
        End Property

        ''' <summary>
        ''' Plain operands for the Decimal and string columns; reached through a parent prefix P,
        ''' they become P.VnutornyObjem and so on.
        ''' </summary>
        Public ReadOnly Property VnutornyObjem As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(VnutornyObjem)))
            End Get
        End Property
        Public ReadOnly Property SkusobnyTlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(SkusobnyTlak)))
            End Get
        End Property
        Public ReadOnly Property Hmotnost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Hmotnost)))
            End Get
        End Property

        Public ReadOnly Property PopisNadoby As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PopisNadoby)))
            End Get
        End Property
        Public ReadOnly Property Vyhotovenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Vyhotovenie)))
            End Get
        End Property

    End Class
#End Region
End Class
