' Defines two XPO persistent classes for the payroll module: one stores, per employment relation,
' the averages used for compensation (with year and quarter fields indexed in the database), and
' the other stores attachments together with read, write and delete rights strings. Every setter
' goes through SetPropertyValue, so XPO sees each change and marks the object modified before
' commit. The nested FieldsClass supplies field-name constants and builders of dotted property
' paths for typed criteria. The attachment class keeps its columns in the table of its base class
' and exposes the file name through an alias as LogText.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


<NazovTabulky("Priemer na náhradu", "Priemery na náhrady"),
TypTabulky(TypTabulkyAttribute.Ciselnik.Nie),
Aplikacia(eAplikaciaTyp.PamMzdy)>
Public Class tPamPriemeryNaNahradu
    Inherits XpoEcoSunPlatnyOd

#Region "Fields"
    ''' <summary>
    ''' Shared by all instances and marked NonPersistent so XPO maps no column for them; they hold
    ''' form types rather than record data.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields are written only through SetPropertyValue in the setters below, so XPO's
    ''' change tracking stays accurate.
    ''' </summary>
    Private _rok As Integer
    Private _kvartal As Integer
    Private _kvartalnaOdmena As Decimal
    Private _priemer As Decimal
    Private _importovane As Boolean
    Private _VyplateneZaObdobie As String
    Private _Odchylka As String
    Private _KvartalnaOdmenaCela As Decimal
    Private _PocetKvartalov As Integer


    ''' <summary>
    ''' Reference to the employment relation; unlike tPamPriloha.PracovnyPomer it carries no
    ''' Association attribute, so no paired collection is declared for it here.
    ''' </summary>
    Private _PracPomer As tPamPracovnyPomer
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The unit of work passed in owns the new object; it is saved or discarded with that session's
    ''' commit or rollback.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#End Region

#Region "Properties"
    'Rok
    <Indexed, ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue compares the old and new value, assigns the field by reference and
            ' raises the change notification; assigning _rok directly would skip the notification
            ' and could leave the object unsaved.
            SetPropertyValue(NameOf(Rok), _rok, value)
        End Set
    End Property

    'Kvartal
    <Indexed, ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "Kvartal", "Kvartál")>
    Public Property Kvartal() As Integer
        Get
            Return _kvartal
        End Get
        Set(ByVal value As Integer)
            ' Indexed like Rok, so lookups of one year and quarter can use a database index
            ' instead of a full scan.
            SetPropertyValue(NameOf(Kvartal), _kvartal, value)
        End Set
    End Property

    'KvartalnaOdmena
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "KvartalnaOdmena", "Kvartálna odmena")>
    Public Property KvartalnaOdmena() As Decimal
        Get
            Return _kvartalnaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KvartalnaOdmena), _kvartalnaOdmena, value)
        End Set
    End Property

    'Priemer
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "Priemer", "Priemer")>
    Public Property Priemer() As Decimal
        Get
            Return _priemer
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Priemer), _priemer, value)
        End Set
    End Property

    'Importované
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "Importovane", "Importované")>
    Public Property Importovane As Boolean
        Get
            Return _importovane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Importovane), _importovane, value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base log text; every instance yields an empty string whatever its field values
    ''' are.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    'PracPomer
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _PracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            ' Holding a persistent object here stores its key as a foreign-key column and loads
            ' the related object through the same session.
            SetPropertyValue(NameOf(PracPomer), _PracPomer, value)
        End Set
    End Property

    'VyplateneZaObdobie
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "VyplateneZaObdobie", "Vyplatené za obdobie")>
    Public Property VyplateneZaObdobie As String
        Get
            Return _VyplateneZaObdobie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VyplateneZaObdobie), _VyplateneZaObdobie, value)
        End Set
    End Property

    'Odchylka
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "Odchylka", "Odchýlka")>
    Public Property Odchylka As String
        Get
            Return _Odchylka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Odchylka), _Odchylka, value)
        End Set
    End Property

    'KvartalnaOdmenaCela
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "KvartalnaOdmenaCela", "Celá kvartálna odmena")>
    Public Property KvartalnaOdmenaCela As Decimal
        Get
            Return _KvartalnaOdmenaCela
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KvartalnaOdmenaCela), _KvartalnaOdmenaCela, value)
        End Set
    End Property

    'PocetKvartalov
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriemeryNaNahradu), "EcoSunDataRes", "PocetKvartalov", "Počet kvartálov")>
    Public Property PocetKvartalov As Integer
        Get
            Return _PocetKvartalov
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetKvartalov), _PocetKvartalov, value)
        End Set
    End Property

#End Region

#Region "Fields class"
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on the first read and cached in _Fields, so later reads reuse one root
            ' instance with an empty path.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds property paths for criteria: the parameterless constructor is the root, and the
    ''' string constructor carries a prefix that GetNestedName puts before each field name, so
    ''' Fields.PracPomer has the path "PracPomer", and a further nested property from it would be
    ''' "PracPomer.&lt;name&gt;".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' These constants must stay equal to the property names above, because criteria strings
        ''' built from them are resolved against those names.
        ''' </summary>
        Public Const PracPomerFieldName As String = "PracPomer"
        Public Const RokFieldName As String = "Rok"
        Public Const KvartalFieldName As String = "Kvartal"
        Public Const KvartalnaOdmenaFieldName As String = "KvartalnaOdmena"
        Public Const PriemerFieldName As String = "Priemer"
        Public Const VyplateneZaObdobieFieldName As String = "VyplateneZaObdobie"
        Public Const OdchylkaFieldName As String = "Odchylka"
        Public Const KvartalnaOdmenaCelaFieldName As String = "KvartalnaOdmenaCela"
        Public Const PocetKvartalovFieldName As String = "PocetKvartalov"


        Public ReadOnly Property PracPomer As FieldsClass
            Get
                ' A new FieldsClass is made on each read; nothing is cached below the root.
                Return New FieldsClass(GetNestedName(PracPomerFieldName))
            End Get
        End Property

        Public ReadOnly Property Smena As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property

        Public ReadOnly Property Kvartal As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalFieldName))
            End Get
        End Property

        Public ReadOnly Property KvartalnaOdmena As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalnaOdmenaFieldName))
            End Get
        End Property

        Public ReadOnly Property Priemer As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PriemerFieldName))
            End Get
        End Property

        Public ReadOnly Property VyplateneZaObdobie As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VyplateneZaObdobieFieldName))
            End Get
        End Property

        Public ReadOnly Property Odchylka As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(OdchylkaFieldName))
            End Get
        End Property

        Public ReadOnly Property KvartalnaOdmenaCela As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KvartalnaOdmenaCelaFieldName))
            End Get
        End Property

        Public ReadOnly Property PocetKvartalov As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PocetKvartalovFieldName))
            End Get
        End Property

    End Class
#End Region


End Class

''' <summary>
''' ParentTable inheritance stores this class's columns in the table of tPrilohaBase, and XPO tells
''' the classes apart by the object type recorded per row, so the base table grows with each such
''' subclass.
''' </summary>
<NazovTabulky("Príloha PAM", "Prílohy PAM")>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.PamMzdy)>
Public Class tPamPriloha
    Inherits tPrilohaBase
    Implements iOpravnenia

#Region "Fields"

    Private _PracovnyPomer As tPamPracovnyPomer
    Private _PravaDelete As String
    Private _PravaRead As String
    Private _PravaWrite As String
    Private _Opravnenie As tOpravneniaOrganizacie


#End Region

#Region "Constructor"
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' XPO pairs this association by name with a collection on tPamPracovnyPomer; the name string
    ''' must be the same on both sides or the relation fails to load.
    ''' </summary>
    <Association("PracPomer-Prilohy")>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer() As tPamPracovnyPomer
        Get
            Return _PracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue(NameOf(PracovnyPomer), _PracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(40) limits the column to 40 characters; longer values do not fit the column.
    ''' </summary>
    <Size(40)>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "PravaDelete", "Práva vymazanie")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(ByVal value As String)
            ' The property name passed is iPravaDelete, the interface-implementing name, so change
            ' notifications and the mapped column use that name, while the display resource key
            ' uses PravaDelete.
            SetPropertyValue(NameOf(iPravaDelete), _PravaDelete, value)
        End Set
    End Property

    ''' <summary>
    ''' Only the read rights column is indexed, which suits queries that filter attachments by who
    ''' may read them.
    ''' </summary>
    <Size(40)> <Indexed>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "PravaRead", "Práva čítanie")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(iPravaRead), _PravaRead, value)
        End Set
    End Property

    <Size(40)>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "PravaWrite", "Práva zápis")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(iPravaWrite), _PravaWrite, value)
        End Set
    End Property

    'LogText
    <PersistentAlias("NazovSuboru")>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "LogText", "LogText")>
    Public ReadOnly Property LogText As String
        Get
            ' EvaluateAlias computes the value from the PersistentAlias expression, which is the
            ' NazovSuboru field; because it is an alias, the same expression can also be
            ' translated into database queries, while CStr converts the evaluated object to a
            ' string.
            Return CStr(EvaluateAlias(NameOf(LogText)))
        End Get
    End Property

    'Opravnenie
    <Association("Opravnenie-Prilohy")>
    <DXDisplayName(GetType(tPamPriloha), "EcoSunDataRes", "Opravnenie", "Oprávnenie")>
    Public Property Opravnenie() As tOpravneniaOrganizacie
        Get
            ' Part of the named association Opravnenie-Prilohy, linking each attachment to one
            ' tOpravneniaOrganizacie record that can list its attachments.
            Return _Opravnenie
        End Get
        Set(ByVal value As tOpravneniaOrganizacie)
            ' Changing the reference through SetPropertyValue lets XPO update the association on
            ' both ends.
            SetPropertyValue(NameOf(Opravnenie), _Opravnenie, value)
        End Set
    End Property

#End Region

End Class
