' Defines a plain in-memory record for one document header in the Zaldenia export: number and
' type, customer identifiers, dates, amounts and a cancellation flag. It holds no logic; every
' setter goes through SetPropertyValue, so XPO change notifications fire for bound views. Both
' constructors only pass their session to the base: one accepts any Session, the other the
' application's UnitOfWorkEcoSun. The banner comments record the target field layout, but nothing
' in the class checks lengths or formats, and values are kept exactly as assigned.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Not persistent, so XPO maps no table for it and instances live only in memory. It holds one
''' invoice or credit note header for export to the Zaldenia accounting system.
''' </summary>
<NonPersistent>
Public Class tZaldeniaImportDokladVE
    Inherits XPLiteObject

#Region "Constructors"
    ''' <summary>
    ''' Accepts any XPO Session; a UnitOfWorkEcoSun argument picks the more specific overload below,
    ''' which does the same.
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
    ''' Has no Key attribute, and nothing here assigns it, so Id stays 0 until a caller sets it.
    ''' </summary>
    Dim _id As Integer
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(Id), "Id")>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Id), _id, value)
        End Set
    End Property

    ''' <summary>
    ''' The Size of 10 matches the banner's field length, but a longer number assigned to it is
    ''' stored untrimmed; on a non-persistent class, Size maps no column.
    ''' </summary>
    Dim _CisloFa As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   CisloFa
    '  Type:                   Char
    '  Length:                 10
    '*****************************************************************************************
    <Size(10), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(CisloFa), "Číslo faktúry/dobropisu")>
    Public Property CisloFa() As String
        Get
            Return _CisloFa
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloFa), _CisloFa, value)
        End Set
    End Property

    ''' <summary>
    ''' One-character type code; per its caption, F marks an invoice and D a credit note, but any
    ''' string can be assigned.
    ''' </summary>
    Dim _FAK As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   FAK
    '  Type:                   Char
    '  Length:                 1
    '*****************************************************************************************
    <Size(1), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(FAK), "F/D - Faktúra / Dobropis")>
    Public Property FAK() As String
        Get
            Return _FAK
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(FAK), _FAK, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as text, so leading zeros in the identifier are kept; it is limited to 10 characters
    ''' only by the Size attribute.
    ''' </summary>
    Dim _ICO As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   ICO
    '  Type:                   Char
    '  Length:                 10
    '*****************************************************************************************
    <Size(10), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(ICO), "IČO odberateľa")>
    Public Property ICO() As String
        Get
            Return _ICO
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ICO), _ICO, value)
        End Set
    End Property

    ''' <summary>
    ''' Four-character unit number stored as text, like CisloFa and ICO.
    ''' </summary>
    Dim _VOJ As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   VOJ
    '  Type:                   Char
    '  Length:                 4
    '*****************************************************************************************
    <Size(4), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(VOJ), "Číslo obchodnej jednotky")>
    Public Property VOJ() As String
        Get
            Return _VOJ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VOJ), _VOJ, value)
        End Set
    End Property

    ''' <summary>
    ''' The target layout allows only 20 characters, so longer customer names must be shortened by
    ''' whoever fills the field; this class does not shorten them.
    ''' </summary>
    Dim _Firma As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Firma
    '  Type:                   Char
    '  Length:                 20
    '*****************************************************************************************
    <Size(20), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(Firma), "Názov odberateľa")>
    Public Property Firma() As String
        Get
            Return _Firma
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Firma), _Firma, value)
        End Set
    End Property

    ''' <summary>
    ''' Unset dates stay at Date.MinValue (1 January 0001), since Date is a value type and has no
    ''' empty state.
    ''' </summary>
    Dim _DatumV As Date
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   DatumV
    '  Type:                   Date
    '  Length:                 
    '*****************************************************************************************
    <ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(DatumV), "Dátum vystavenia faktúry")>
    Public Property DatumV() As Date
        Get
            Return _DatumV
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumV), _DatumV, value)
        End Set
    End Property

    Dim _DatumSplatnosti As Date
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   DatumSplatnosti
    '  Type:                   Date
    '  Length:                 
    '*****************************************************************************************
    <ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(DatumSplatnosti), "Dátum splatnosti faktúry")>
    Public Property DatumSplatnosti() As Date
        Get
            Return _DatumSplatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumSplatnosti), _DatumSplatnosti, value)
        End Set
    End Property

    Dim _DatumDanPln As Date
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   DatumDanPln
    '  Type:                   Date
    '  Length:                 
    '*****************************************************************************************
    <ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(DatumDanPln), "Dátum daň.plnenia")>
    Public Property DatumDanPln() As Date
        Get
            Return _DatumDanPln
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumDanPln), _DatumDanPln, value)
        End Set
    End Property

    ''' <summary>
    ''' The three amounts carry no ShowInGrid attribute, unlike the text and date fields. Nothing
    ''' here keeps Celkom equal to Zaklad + Dph; for Zaklad 100 and Dph 20, the caller must set
    ''' Celkom to 120 itself.
    ''' </summary>
    Dim _Celkom As Decimal
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Celkom
    '  Type:                   Numeric
    '  Length:                 12
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(Celkom), "Suma faktúry s DPH")>
    Public Property Celkom() As Decimal
        Get
            Return _Celkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Celkom), _Celkom, value)
        End Set
    End Property

    Dim _zaklad As Decimal
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   Zaklad
    '  Type:                   Numeric
    '  Length:                 12
    '*****************************************************************************************
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(Zaklad), "Suma faktúry bez DPH")>
    Public Property Zaklad() As Decimal
        Get
            Return _zaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Zaklad), _zaklad, value)
        End Set
    End Property

    Dim _dph As Decimal
    ''' <summary>
    ''' The resource name here is the literal "DPH", not NameOf(Dph), and the field has no banner
    ''' block; the last argument is the fallback caption.
    ''' </summary>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), "DPH", "Suma DPH")>
    Public Property Dph() As Decimal
        Get
            Return _dph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Dph), _dph, value)
        End Set
    End Property

    ''' <summary>
    ''' One-character cancellation flag; no code in this class reads or sets it.
    ''' </summary>
    Dim _ZRUS As String
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   ZRUS
    '  Type:                   Char
    '  Length:                 1
    '*****************************************************************************************
    <Size(1), ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(ZRUS), "Faktúra bola dodatočne zrušená")>
    Public Property ZRUS() As String
        Get
            Return _ZRUS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ZRUS), _ZRUS, value)
        End Set
    End Property

    ''' <summary>
    ''' Date in VB is DateTime, so this field carries both the date and the time of the change.
    ''' </summary>
    Dim _MODAT As Date
    '*****************************************************************************************
    '                  DATABASE FIELD
    '  Name:                   MODAT
    '  Type:                   Date
    '  Length:                 
    '*****************************************************************************************
    <ShowInGrid(InGrid.DefaultVisible)>
    <DXDisplayName(GetType(tZaldeniaImportDokladVE), NameOf(EcoSunDataRes), NameOf(MODAT), "Dátum a čas zmeny")>
    Public Property MODAT() As Date
        Get
            Return _MODAT
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(MODAT), _MODAT, value)
        End Set
    End Property
#End Region
End Class
