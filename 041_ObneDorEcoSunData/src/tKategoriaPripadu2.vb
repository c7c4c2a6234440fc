' Defines the second case-category code list as a persistent XPO record with a row order, a case
' type, a number, a short code and a name of at most 30 characters. Unlike tKategoriaPripadu it
' has no subcategory collection and no save-time logic, so values are stored exactly as set.
' LogString reports the name, and the shared Fields object provides typed operands, including one
' for Typ, for building XPO criteria.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSunAdmin), NazovTabulky("Kategória prípadu 2", "Kategórie prípadu 2")>
Public Class tKategoriaPripadu2
    Inherits XpoEcoSun
    Implements iPoradie


    ''' <summary>
    ''' Indexed for ordering and lookups, and exposed through iPoradie so code working with that
    ''' interface can order these records.
    ''' </summary>
    <Indexed> <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypPripadu

    ''' <summary>
    ''' Shared and not persisted, so it holds one form type for the whole class.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <Persistent()> <ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer

    <Size(20), ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String = String.Empty

    ''' <summary>
    ''' At most 30 characters, shorter than the name in tKategoriaPripadu.
    ''' </summary>
    <Size(30), ShowInGrid()>
    <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tKategoriaPripadu2), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing when the name has not been set.
            Return Me.Nazov
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily on first use and then reused.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' With a property name, GetNestedName prefixes every operand, so a reference named
        ''' "Kategoria" gives "Kategoria.Kod" for Kod.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Lets criteria compare the stored case type, for example Fields.Typ = some eTypPripadu
        ''' value.
        ''' </summary>
        Public ReadOnly Property Typ As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Typ"))
            End Get
        End Property
        Public ReadOnly Property Cislo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Cislo"))
            End Get
        End Property
        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kod"))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

End Class
