' Defines a plain in-memory record for one item line in the Zaldenia export. It holds an
' identifier, the IDVF number, the goods code, name and assortment group, the quantity, unit
' prices without and with VAT, and the VAT value. As in the header record, every setter goes
' through SetPropertyValue for XPO change notification, and both constructors simply hand their
' session to the base. No property is derived from another; the caller fills each one, and the
' field lengths from the banners are not enforced.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Not persistent, so XPO maps no table for it. It holds one invoice line for export to the Zaldenia
''' accounting system.
''' </summary>
<NonPersistent>
Public Class tZaldeniaImportPolFS
    Inherits XPLiteObject

#Region "Constructors"
    ''' <summary>
    ''' Both overloads do the same thing; passing a UnitOfWorkEcoSun resolves to the second one.
    ''' </summary>
    Public Sub New(ByVal lSession As Session)
        MyBase.New(lSession)
    End Sub

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Plain integer without a Key attribute; it stays 0 until assigned.
    ''' </summary>
    Dim _id As Integer
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Id), "Id")>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Id), _id, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer with no relation declared in this class; whatever it refers to must be set by the
    ''' code that builds the lines.
    ''' </summary>
    Dim _IDVF As Integer
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   IDVF
    '  Type:                   Integer
    '  Length:                 4
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(IDVF), "IDVF")>
    Public Property IDVF() As Integer
        Get
            Return _IDVF
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(IDVF), _IDVF, value)
        End Set
    End Property

    ''' <summary>
    ''' Goods code kept as text in up to 7 characters per the Size attribute; longer values are
    ''' stored as given.
    ''' </summary>
    Dim _Cislo As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Cislo
    '  Type:                   Char
    '  Length:                 7
    '*****************************************************************************************
    <Size(7), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Cislo), "Interný kód tovaru")>
    Public Property Cislo() As String
        Get
            Return _Cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Cislo), _Cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 26 characters, and Sortiment below to 37; neither limit is applied on assignment.
    ''' </summary>
    Dim _Nazov As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Nazov
    '  Type:                   Char
    '  Length:                 26
    '*****************************************************************************************
    <Size(26), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Nazov), "Názov tovaru")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    Dim _Sortiment As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Sortiment
    '  Type:                   Char
    '  Length:                 37
    '*****************************************************************************************
    <Size(37), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Sortiment), "Kód a názov sortimentnej skupiny")>
    Public Property Sortiment() As String
        Get
            Return _Sortiment
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Sortiment), _Sortiment, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal, so fractional quantities are held; the banner's length of 9 is not checked.
    ''' </summary>
    Dim _Vydaj As Decimal
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Vydaj
    '  Type:                   Numeric
    '  Length:                 9
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Vydaj), "Predané množstvo")>
    Public Property Vydaj() As Decimal
        Get
            Return _Vydaj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Vydaj), _Vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Unit price without VAT; CenaDph is not computed from it here, so the two prices must be set
    ''' separately and kept consistent by the caller.
    ''' </summary>
    Dim _CenaBezDph As Decimal
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   CenaBezDph
    '  Type:                   Numeric
    '  Length:                 12
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(CenaBezDph), "Jednotková cena bez DPH")>
    Public Property CenaBezDph() As Decimal
        Get
            Return _CenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaBezDph), _CenaBezDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Short holds whole numbers from −32768 to 32767, so a fractional VAT value cannot be stored;
    ''' unlike the header's Dph, this one uses NameOf for its resource name.
    ''' </summary>
    Dim _dph As Short
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(Dph), "Hodnota DPH")>
    Public Property Dph() As Short
        Get
            Return _dph
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(Dph), _dph, value)
        End Set
    End Property

    ''' <summary>
    ''' Unit price with VAT, with the same banner length of 12 as CenaBezDph and likewise not
    ''' enforced.
    ''' </summary>
    Dim _CenaDph As Decimal
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   CenaDph
    '  Type:                   Numeric
    '  Length:                 12
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportPolFS), NameOf(EcoSunDataRes), NameOf(CenaDph), "Jednotková cena s DPH")>
    Public Property CenaDph() As Decimal
        Get
            Return _CenaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaDph), _CenaDph, value)
        End Set
    End Property
#End Region
End Class
