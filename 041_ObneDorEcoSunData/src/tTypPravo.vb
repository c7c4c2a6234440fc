' Table of case-file types for EcoSunPravo; each row holds a sort order, a code of up to three
' characters and a name, and logs by code. A nested FieldsClass, which shadows the inherited one,
' exposes a criteria operand for Nazov only. The shared Fields property returns a new FieldsClass
' on every read instead of caching one. tTypSudnyPoplatokPravo points at this type through its Typ
' property.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Typ spisu", ""), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka), Aplikacia(eAplikaciaTyp.EcoSunPravo)> _
Public Class tTypPravo : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' The only constructor, so every row needs an EcoSun unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Poradie riadku
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tTypPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Kód
    ''' </summary>
    <Size(3), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypPravo), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String

    <DXDisplayName(GetType(tTypPravo), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' An unset Kod formats to an empty string instead of Nothing.
            Return String.Format("{0}", Kod)
        End Get
    End Property

    ''' <summary>
    ''' Názov
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tTypPravo), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String


    ' Field names for criteria, for the members the callers read through Fields.
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' Every read allocates a fresh FieldsClass through the parameterless constructor, so
            ' two reads never return the same instance.
            Return New FieldsClass()
        End Get
    End Property

    ''' <summary>
    ''' Shadows the base FieldsClass so that Fields returns this type with its Nazov operand; Kod
    ''' gets no operand here.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        ''' <summary>
        ''' Implicitly calls the base class's parameterless constructor.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' The property name is written as a literal here, so renaming Nazov means changing
                ' this string as well.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
    End Class
End Class
