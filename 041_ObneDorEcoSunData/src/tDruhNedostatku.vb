' Maps one row of the tDruhNedostatku code list through XPO. A row combines three enum
' classifications (DruhVtz, DruhUtz, TypZariadeniaElektricke), a code of up to 500 characters,
' three unlimited text fields, two plain Integer values, a severity enum, a 50-character Kategoria
' string, and object references to tCisKategoriaReviznejSpravy, tNormaCYREZA and tClanokCYREZA.
' Each setter routes through SetPropertyValue under its own property name. LogString yields the
' row's code rather than an empty string. The shared Fields instance exposes an OperandProperty
' for every property except Kategoria.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh nedostatku
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh nedostatku", "Druhy nedostatkov"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhNedostatku
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by every row; NonPersistent keeps them out of the mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _druhVtz As EnumDruhVTZ
    ''' <summary>
    ''' Independent of _druhVtz; no code here ties the two enums together.
    ''' </summary>
    Private _druhUtz As EnumDruhUTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _kodNedostatku As String
    ''' <summary>
    ''' This field, _napravneOpatrenie and _rozpor start as Nothing and map to unlimited text
    ''' columns through Size(-1) on their properties.
    ''' </summary>
    Private _popisNedostatku As String
    Private _napravneOpatrenie As String
    Private _rozpor As String
    ''' <summary>
    ''' A plain Integer with no range check and no enum behind it, so any value the caller picks is
    ''' stored; a new row starts at 0.
    ''' </summary>
    Private _typTerminuOdstranenia As Integer
    ''' <summary>
    ''' Also unchecked; 0 and negative values are stored as given.
    ''' </summary>
    Private _dniNaOdstranenie As Integer
    ''' <summary>
    ''' A new row holds this enum's zero value until it is set.
    ''' </summary>
    Private _zavaznostNedostatku As enumZavaznostNedostatku
    ''' <summary>
    ''' KategReviznejSpravy, NormaCYREZA and ClanokCYREZA hold object references, not codes; Nothing
    ''' leaves each link empty.
    ''' </summary>
    Private _kategReviznejSpravy As tCisKategoriaReviznejSpravy
    ''' <summary>
    ''' Free text, not a reference; the property's Size(50) caps it at 50 characters.
    ''' </summary>
    Private _kategoria As String
    Private _normaCYREZA As tNormaCYREZA
    Private _clanokCYREZA As tClanokCYREZA
    ''' <summary>
    ''' Backing store for Fields, filled on first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Druh VTZ
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            ' The name string must match the property. SetPropertyValue receives the field by
            ' reference, compares the old and new values, and raises the notification under that
            ' name only on a change. The same holds for every setter below.
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' Druh Utz
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "DruhUtz", "Druh UTZ")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(value As EnumDruhUTZ)
            SetPropertyValue(Of EnumDruhUTZ)("DruhUtz", _druhUtz, value)
        End Set
    End Property
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            ' No display or grid attribute here, unlike DruhVtz and DruhUtz.
            SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
        End Set
    End Property

    ''' <summary>
    ''' Kód nedostatku 
    ''' </summary>
    <Size(500), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "KodNedostatku", "Kód nedostatku")>
    Public Property KodNedostatku As String
        Get
            Return _kodNedostatku
        End Get
        Set(value As String)
            ' Size(500) caps the stored code at 500 characters; LogString returns this value.
            SetPropertyValue(Of String)("KodNedostatku", _kodNedostatku, value)
        End Set
    End Property

    ''' <summary>
    ''' Popis nedostatku
    ''' </summary>
    <Size(-1), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "PopisNedostatku", "Popis nedostatku")>
    Public Property PopisNedostatku As String
        Get
            Return _popisNedostatku
        End Get
        Set(value As String)
            ' Unlimited length, so a long description is stored without truncation, unlike
            ' KodNedostatku.
            SetPropertyValue(Of String)("PopisNedostatku", _popisNedostatku, value)
        End Set
    End Property

    ''' <summary>
    ''' Nápravné opatrenie 
    ''' </summary>
    <Size(-1), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "NapravneOpatrenie", "Nápravné opatrenie")>
    Public Property NapravneOpatrenie As String
        Get
            Return _napravneOpatrenie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NapravneOpatrenie", _napravneOpatrenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Rozpor
    ''' </summary>
    <Size(-1), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "Rozpor", "Rozpor")>
    Public Property Rozpor As String
        Get
            Return _rozpor
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Rozpor", _rozpor, value)
        End Set
    End Property

    ''' <summary>
    ''' Typ Dni na odstranenie
    ''' </summary>
    <DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "TypTerminuOdstranenia", "TypTerminuOdstranenia")>
    Public Property TypTerminuOdstranenia As Integer
        Get
            Return _typTerminuOdstranenia
        End Get
        Set(value As Integer)
            ' Not marked for grids, and the display caption falls back to the bare property name.
            SetPropertyValue(Of Integer)("TypTerminuOdstranenia", _typTerminuOdstranenia, value)
        End Set
    End Property


    ''' <summary>
    ''' Dni na odstranenie
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "DniNaOdstranenie", "Dni na odstránenie")>
    Public Property DniNaOdstranenie As Integer
        Get
            Return _dniNaOdstranenie
        End Get
        Set(value As Integer)
            ' Stores the count as given, without validation.
            SetPropertyValue(Of Integer)("DniNaOdstranenie", _dniNaOdstranenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Závažnosť nedostatku
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "ZavaznostNedostatku", "Závažnosť nedostatku")>
    Public Property ZavaznostNedostatku As enumZavaznostNedostatku
        Get
            Return _zavaznostNedostatku
        End Get
        Set(value As enumZavaznostNedostatku)
            ' Set through its enum type, so XPO persists the underlying integer value.
            SetPropertyValue(Of enumZavaznostNedostatku)("ZavaznostNedostatku", _zavaznostNedostatku, value)
        End Set
    End Property


    ''' <summary>
    ''' Kategória revíznej správy 
    ''' </summary>
    <DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "KategReviznejSpravy", "Kategória revíznej správy")>
    Public Property KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Get
            Return _kategReviznejSpravy
        End Get
        Set(value As tCisKategoriaReviznejSpravy)
            ' XPO stores the referenced row's key in this column; the property exposes the object
            ' itself.
            SetPropertyValue(Of tCisKategoriaReviznejSpravy)("KategReviznejSpravy", _kategReviznejSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Kategória 
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), Size(50), DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "Kategoria", "Kategória nedostatku")>
    Public Property Kategoria As String
        Get
            Return _kategoria
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kategoria", _kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Norma CYREZA
    ''' </summary>
    <DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "NormaCYREZA", "Norma CYREZA")>
    Public Property NormaCYREZA As tNormaCYREZA
        Get
            Return _normaCYREZA
        End Get
        Set(value As tNormaCYREZA)
            SetPropertyValue(Of tNormaCYREZA)("NormaCYREZA", _normaCYREZA, value)
        End Set
    End Property

    ''' <summary>
    ''' Článok CYREZA 
    ''' </summary>
    <DXDisplayName(GetType(tDruhNedostatku), "EcoSunDataRes", "ClanokCYREZA", "Článok k norme CYREZA")>
    Public Property ClanokCYREZA As tClanokCYREZA
        Get
            ' Nothing here checks that the article belongs to the chosen NormaCYREZA; each
            ' reference is set on its own.
            Return _clanokCYREZA
        End Get
        Set(value As tClanokCYREZA)
            SetPropertyValue(Of tClanokCYREZA)("ClanokCYREZA", _clanokCYREZA, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        ' The session is passed to the base unchanged, and the row belongs to that unit of work.
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns KodNedostatku as it is, so a row without a code yields Nothing.
            Return KodNedostatku
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily on first access and reused afterwards.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' DruhUtz, NapravneOpatrenie, Rozpor, Kategoria, NormaCYREZA and ClanokCYREZA have no operand
    ''' here and need a name string in criteria.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass
        ''' <summary>
        ''' Constants cover only some properties. DruhUtz, NapravneOpatrenie, Rozpor, NormaCYREZA
        ''' and ClanokCYREZA get operands from literal strings, and Kategoria has no operand at all.
        ''' </summary>
        Public Const DruhVtzFieldName As String = "DruhVtz"
        Public Const TypZariadeniaElektrickeFieldName As String = "TypZariadeniaElektricke"
        Public Const KodNedostatkuFieldName As String = "KodNedostatku"
        Public Const LogStringFieldName As String = "LogString"
        Public Const PopisNedostatkuFieldName As String = "PopisNedostatku"
        Public Const TypTerminuOdstraneniaFieldName As String = "TypTerminuOdstranenia"
        Public Const DniNaOdstranenieFieldName As String = "DniNaOdstranenie"
        Public Const ZavaznostNedostatkuFieldName As String = "ZavaznostNedostatku"
        Public Const KategReviznejSpravyFieldName As String = "KategReviznejSpravy"

        ''' <summary>
        ''' Used by the shared Fields property.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Hands the property name to the base FieldsClass, whose inherited GetNestedName the
        ''' getters call.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each getter returns a new OperandProperty. For example, Fields.KodNedostatku
                ' compared with a string forms a criterion on the KodNedostatku member.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DruhVtzFieldName))
            End Get
        End Property
        Public ReadOnly Property TypZariadeniaElektricke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypZariadeniaElektrickeFieldName))
            End Get
        End Property
        Public ReadOnly Property KodNedostatku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodNedostatkuFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public ReadOnly Property PopisNedostatku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisNedostatkuFieldName))
            End Get
        End Property
        Public ReadOnly Property TypTerminuOdstranenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypTerminuOdstraneniaFieldName))
            End Get
        End Property
        Public ReadOnly Property DniNaOdstranenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DniNaOdstranenieFieldName))
            End Get
        End Property
        Public ReadOnly Property ZavaznostNedostatku As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZavaznostNedostatkuFieldName))
            End Get
        End Property
        ''' <summary>
        ''' An operand over the reference property itself rather than over a code.
        ''' </summary>
        Public ReadOnly Property KategReviznejSpravy As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KategReviznejSpravyFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Literal names from here on; a property rename must be copied into these strings by hand.
        ''' </summary>
        Public ReadOnly Property DruhUtz As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhUtz"))
            End Get
        End Property

        Public ReadOnly Property NapravneOpatrenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NapravneOpatrenie"))
            End Get
        End Property

        Public ReadOnly Property Rozpor As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Rozpor"))
            End Get
        End Property

        Public ReadOnly Property NormaCYREZA As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NormaCYREZA"))
            End Get
        End Property

        Public ReadOnly Property ClanokCYREZA As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ClanokCYREZA"))
            End Get
        End Property
    End Class


End Class
