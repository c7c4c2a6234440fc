' Opens a LINQ to SQL data context over the database named in the Database attribute and exposes
' one typed Table(Of T) per mapped entity type, each fetched through the base
' DataContext.GetTable. Queries built on these properties are turned into SQL and run only when
' enumerated. Inserts, updates and deletes go through the base class's change tracking and
' SubmitChanges. Every constructor forwards to the base class and passes the shared attribute
' mapping source unless the caller gives its own, so column mapping comes from the Table and
' Column attributes on the entity classes.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Database(Name:="Helios001")> _
Public Class DataHeliosDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Every instance built through a constructor that takes no mapping source shares this one
    ''' object, so the attribute mapping model is reused and not rebuilt for each context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' Reads the connection string from application settings, so changing that setting
        ' redirects every context made with this constructor.
        MyBase.New(My.MySettings.Default.Helios001ConnectionString, mappingSource)
    End Sub

    Public Sub New(connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter hides the shared field, so a source the caller supplies, for example an
    ''' XmlMappingSource, replaces the attribute mapping for this instance only.
    ''' </summary>
    Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Nothing is read from the database until a query on this table is enumerated.
    ''' </summary>
    Public ReadOnly Property TabSvSKartas() As System.Data.Linq.Table(Of TabSvSKarta)
        Get
            Return GetTable(Of TabSvSKarta)()
        End Get
    End Property

    Public ReadOnly Property TabSvProvozovatels() As System.Data.Linq.Table(Of TabSvProvozovatel)
        Get
            Return GetTable(Of TabSvProvozovatel)()
        End Get
    End Property

    Public ReadOnly Property TabSvMajitels() As System.Data.Linq.Table(Of TabSvMajitel)
        Get
            Return GetTable(Of TabSvMajitel)()
        End Get
    End Property

    Public ReadOnly Property TabKontakties() As System.Data.Linq.Table(Of TabKontakty)
        Get
            Return GetTable(Of TabKontakty)()
        End Get
    End Property

    Public ReadOnly Property TabCisKOs() As System.Data.Linq.Table(Of TabCisKO)
        Get
            Return GetTable(Of TabCisKO)()
        End Get
    End Property

    Public ReadOnly Property TabNakladovyOkruhs() As System.Data.Linq.Table(Of TabNakladovyOkruh)
        Get
            Return GetTable(Of TabNakladovyOkruh)()
        End Get
    End Property

    Public ReadOnly Property TabCisOrgs() As System.Data.Linq.Table(Of TabCisOrg)
        Get
            Return GetTable(Of TabCisOrg)()
        End Get
    End Property

    Public ReadOnly Property TabSvSKarta_EXTs() As System.Data.Linq.Table(Of TabSvSKarta_EXT)
        Get
            Return GetTable(Of TabSvSKarta_EXT)()
        End Get
    End Property

    Public ReadOnly Property TabTypKontJeds() As System.Data.Linq.Table(Of TabTypKontJed)
        Get
            Return GetTable(Of TabTypKontJed)()
        End Get
    End Property

    Public ReadOnly Property TabKontaktJednanis() As System.Data.Linq.Table(Of TabKontaktJednani)
        Get
            Return GetTable(Of TabKontaktJednani)()
        End Get
    End Property

    Public ReadOnly Property TabKontaktJednani_EXTs() As System.Data.Linq.Table(Of TabKontaktJednani_EXT)
        Get
            Return GetTable(Of TabKontaktJednani_EXT)()
        End Get
    End Property
End Class
