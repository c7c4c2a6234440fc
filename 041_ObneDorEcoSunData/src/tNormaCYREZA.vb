' Written from its callers (tDruhNedostatku.NormaCYREZA, tClanokCYREZA.NormaCYREZA with its association
' "NormaCYREZA-Clanky", the defect import in DatoveFunkcieVtz.5 that finds a standard by its upper-cased
' Oznacenie, the defect-kind forms that show Oznacenie and Nazov): a code list of CYREZA standards, each
' owning its articles.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Norma CYREZA", "Normy CYREZA")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tNormaCYREZA
    Inherits XpoEcoSun

    ''' <summary>
    ''' Both slots are Shared, so they belong to the type and not to a record, and NonPersistent
    ''' keeps XPO from mapping them to columns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _oznacenie As String
    Private _nazov As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(50) limits the stored code column to 50 characters.
    ''' </summary>
    <ShowInGrid(InGrid.default), Size(50), DXDisplayName(GetType(tNormaCYREZA), "EcoSunDataRes", "Oznacenie", "Označenie")>
    Public Property Oznacenie As String
        Get
            Return _oznacenie
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value and raises the change notification that XPO's
            ' tracking and bound editors rely on.
            SetPropertyValue(Of String)(NameOf(Oznacenie), _oznacenie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.default), Size(250), DXDisplayName(GetType(tNormaCYREZA), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the articles part of the standard, so they are saved and deleted with it.
    ''' The association name must match the one on tClanokCYREZA.NormaCYREZA.
    ''' </summary>
    <Association("NormaCYREZA-Clanky", GetType(tClanokCYREZA)), Aggregated>
    Public ReadOnly Property Clanky As XPCollectionSun
        Get
            ' GetCollection returns XPO's collection, which CType narrows to XPCollectionSun.
            Return CType(GetCollection(NameOf(Clanky)), XPCollectionSun)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log shows the code alone, and Nothing while Oznacenie is unset.
            Return Oznacenie
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oznacenie As DevExpress.Data.Filtering.OperandProperty
            Get
                ' These paths are string literals, not NameOf, so a rename of Oznacenie or Nazov
                ' will not follow here.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oznacenie"))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
    End Class
End Class
