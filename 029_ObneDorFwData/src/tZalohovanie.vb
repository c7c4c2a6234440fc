' Holds several XPO code-list classes for the SunStd application: backup settings, per-computer
' settings, and saved filter lists with their filters. Every setter goes through SetPropertyValue
' so that XPO records the change. tZoznamFiltrov and tFiltre form a one-to-many pair over the
' "Zoznam-Filters" association, and the list aggregates its filters. Both of those classes route
' Delete to DeleteForce and turn off WriteLog in their UnitOfWorkSun constructors.
' tNastaveniaPCName adds a typed FieldsClass for building criteria paths over its properties, and
' LogString returns an empty string in every class here.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.SunStd)>
<NazovTabulky("Zalohovanie", "Zalohovanie")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
Public Class tZalohovanie
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' Backing field for Heslo, declared ahead of the PouzitHeslo flag it sits beside.
    ''' </summary>
    Private _Heslo As String
    Private _pouzitHeslo As Boolean
    Public Property PouzitHeslo() As Boolean
        Get
            Return _pouzitHeslo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PouzitHeslo", _pouzitHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' The Encryption value converter sits between this property and its column, so XPO stores the
    ''' converter's output rather than the text assigned here. Size(50) sets the length of that
    ''' column, and InGrid.Never keeps the value out of grids.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <Size(50)>
    <ShowInGrid(InGrid.Never)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Heslo", "Heslo")>
    Public Property Heslo() As String
        Get
            Return _Heslo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Heslo", _Heslo, value)
        End Set
    End Property

    ''' <summary>
    ''' PocetZaloh and the properties below it carry no attributes, so XPO maps them with its
    ''' default settings, including its default string length.
    ''' </summary>
    Private _pocetZaloh As Integer
    Public Property PocetZaloh() As Integer
        Get
            Return _pocetZaloh
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetZaloh", _pocetZaloh, value)
        End Set
    End Property

    Private _poslednaZaloha As Date
    Public Property PoslednaZaloha() As Date
        Get
            Return _poslednaZaloha
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PoslednaZaloha", _poslednaZaloha, value)
        End Set
    End Property

    Private _poslednaZalohaCesta As String
    Public Property PoslednaZalohaCesta() As String
        Get
            Return _poslednaZalohaCesta
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PoslednaZalohaCesta", _poslednaZalohaCesta, value)
        End Set
    End Property

    Private _zPcZaloha As String
    Public Property ZPcZaloha() As String
        Get
            Return _zPcZaloha
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ZPcZaloha", _zPcZaloha, value)
        End Set
    End Property
    ''' <summary>
    ''' The Boolean options from here through ZalohuNastaveniaApp are stored as flags only; nothing
    ''' in this class reads them.
    ''' </summary>
    Private _bezAuditLog As Boolean
    Public Property BezAuditLog() As Boolean
        Get
            Return _bezAuditLog
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("BezAuditLog", _bezAuditLog, value)
        End Set
    End Property

    Private _bezTabPriloh As Boolean
    Public Property BezTabPriloh() As Boolean
        Get
            Return _bezTabPriloh
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("BezTabPriloh", _bezTabPriloh, value)
        End Set
    End Property
    Private _zalohujPrilohyDir As Boolean
    Public Property ZalohujPrilohyDir() As Boolean
        Get
            Return _zalohujPrilohyDir
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZalohujPrilohyDir", _zalohujPrilohyDir, value)
        End Set
    End Property

    Private _zalohuNastaveniaApp As Boolean
    Public Property ZalohuNastaveniaApp() As Boolean
        Get
            Return _zalohuNastaveniaApp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZalohuNastaveniaApp", _zalohuNastaveniaApp, value)
        End Set
    End Property


    Private _zalohaDatumova As Boolean
    Private _DirZalohy As String
    ''' <summary>
    ''' DirZalohy is the only property of tZalohovanie with a DXDisplayName caption. It has no Size
    ''' attribute, so it uses the default string length.
    ''' </summary>
    <DXDisplayName(GetType(tZalohovanie), "FwDataRes", "DirZalohy", "Adresár zálohy")>
    Public Property DirZalohy() As String
        Get
            Return _DirZalohy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DirZalohy", _DirZalohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Backup settings produce no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class


''' <summary>
''' A per-computer record: a computer name, a TCP/IP text, a linked tUzivatel and four file-path
''' strings, along with a typed FieldsClass for criteria.
''' </summary>
<Aplikacia(eAplikaciaTyp.SunStd)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("NastaveniaPCName", "NastaveniaPCName")>
Public Class tNastaveniaPCName
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _pcname As String
    <Size(200)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tNastaveniaPCName), "FwDataRes", "PCName", "Meno počítača")>
    Public Property PCName() As String
        Get
            Return _pcname
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PCName", _pcname, value)
        End Set
    End Property

    Private _tcpip As String
    <Size(16)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tNastaveniaPCName), "FwDataRes", "TCPIP", "TCP/IP adresa")>
    Public Property TCPIP() As String
        Get
            Return _tcpip
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TCPIP", _tcpip, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tUzivatel record, which XPO persists as a link to that record.
    ''' </summary>
    Private _uzivatel As tUzivatel
    Public Property Uzivatel() As tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property


    Private _suborSpustanieImport As String
    Public Property SuborSpustanieImport() As String
        Get
            Return _suborSpustanieImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SuborSpustanieImport", _suborSpustanieImport, value)
        End Set
    End Property

    Private _suborSpustanieExport As String
    Public Property SuborSpustanieExport() As String
        Get
            Return _suborSpustanieExport
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SuborSpustanieExport", _suborSpustanieExport, value)
        End Set
    End Property

    Private _suborPreImport As String
    Public Property SuborPreImport() As String
        Get
            Return _suborPreImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SuborPreImport", _suborPreImport, value)
        End Set
    End Property

    Private _suborPreExport As String
    Public Property SuborPreExport() As String
        Get
            Return _suborPreExport
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SuborPreExport", _suborPreExport, value)
        End Set
    End Property

#Region "Override"


    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region


#Region "fields"

    ''' <summary>
    ''' Shadows the inherited FieldsClass so that criteria code can address this class's properties
    ''' by path. Each property returns a new instance whose path comes from GetNestedName. For
    ''' example, a root instance created with New() gives "PCName", while one created with
    ''' New("Nastavenie") gives "Nastavenie.PCName".
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants must match the persistent property names exactly, or criteria built from
        ''' them will name members that do not exist.
        ''' </summary>
        Public Const PCNameFieldName As String = "PCName"
        Public Const TCPIPFieldName As String = "TCPIP"
        Public Const SuborSpustanieImportFieldName As String = "SuborSpustanieImport"
        Public Const SuborSpustanieExportFieldName As String = "SuborSpustanieExport"
        Public Const SuborPreImportFieldName As String = "SuborPreImport"
        Public Const SuborPreExportFieldName As String = "SuborPreExport"


        ''' <summary>
        ''' A root instance with no path prefix, where paths start at this class.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Carries the path to this class when it is reached through another object's FieldsClass.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PCName() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(PCNameFieldName))
            End Get
        End Property

        Public ReadOnly Property TCPIP() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(TCPIPFieldName))
            End Get
        End Property

        Public ReadOnly Property SuborSpustanieImport() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(SuborSpustanieImportFieldName))
            End Get
        End Property

        Public ReadOnly Property SuborSpustanieExport() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(SuborSpustanieExportFieldName))
            End Get
        End Property

        Public ReadOnly Property SuborPreImport() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(SuborPreImportFieldName))
            End Get
        End Property

        Public ReadOnly Property SuborPreExport() As tNastaveniaPCName.FieldsClass
            Get
                Return New tNastaveniaPCName.FieldsClass(GetNestedName(SuborPreExportFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tUzivatel's FieldsClass so that any further path steps resolve against the
        ''' linked user's fields.
        ''' </summary>
        Public ReadOnly Property Uzivatel() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Uzivatel"))
            End Get
        End Property


        ''' <summary>
        ''' Returns a plain OperandProperty that ends the path, so there is no further nesting.
        ''' </summary>
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

#End Region

End Class

''' <summary>
''' A named filter list tied to a table name; it owns its tFiltre rows through an aggregated
''' association.
''' </summary>
<Aplikacia(eAplikaciaTyp.SunStd)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("ZoznamFiltrov", "ZoznamFiltrov")>
Public Class tZoznamFiltrov
    Inherits XPObjectObneDor

    Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' WriteLog is set after the base constructor has run, so these list records are built with
        ' logging turned off.
        WriteLog = False
    End Sub

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _tabulka As String
    Public Property Tabulka() As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Tabulka", _tabulka, value)
        End Set
    End Property

    Private _nazov As String
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _prednastaveny As Integer
    Public Property Prednastaveny() As Integer
        Get
            Return _prednastaveny
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Prednastaveny", _prednastaveny, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes XPO treat the filters as part of the list. The association name has to
    ''' match the one on tFiltre.ZoznamFiltrov, and GetCollection("Filtre") returns XPO's collection
    ''' for this property.
    ''' </summary>
    <Aggregated, Association("Zoznam-Filters", GetType(tFiltre))>
    Public ReadOnly Property Filtre As XPCollection
        Get
            Return GetCollection("Filtre")
        End Get
    End Property

    ''' <summary>
    ''' Deleting a list is redirected to the base DeleteForce.
    ''' </summary>
    Public Overrides Sub Delete()
        DeleteForce()
    End Sub

End Class

<Aplikacia(eAplikaciaTyp.SunStd)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Filtre", "Filtre")>
Public Class tFiltre
    Inherits XPObjectObneDor
    ''' <summary>
    ''' tFiltre has two constructors. This one turns WriteLog off, while the Session overload below
    ''' leaves it unchanged.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        WriteLog = False
    End Sub

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Private _ZoznamFiltrov As tZoznamFiltrov
    ''' <summary>
    ''' This is the other side of "Zoznam-Filters"; the list a filter points to here is the one
    ''' whose Filtre collection contains it.
    ''' </summary>
    <Association("Zoznam-Filters")>
    Public Property ZoznamFiltrov() As tZoznamFiltrov
        Get
            Return _ZoznamFiltrov
        End Get
        Set(ByVal value As tZoznamFiltrov)
            SetPropertyValue("ZoznamFiltrov", _ZoznamFiltrov, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "Nazov", "Nazov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    Private _ExpresionVyraz As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so the expression text is stored with no length cap.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tStlpec), "FwDataRes", "ExpresionVyraz", "Výraz")>
    Public Property ExpresionVyraz() As String
        Get
            Return _ExpresionVyraz
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ExpresionVyraz", _ExpresionVyraz, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the list, a filter's Delete is redirected to DeleteForce.
    ''' </summary>
    Public Overrides Sub Delete()
        DeleteForce()
    End Sub

End Class
