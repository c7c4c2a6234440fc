' Maps rows of dbo.TabKontakty for LINQ to SQL, using field-backed properties with no change
' notification. The four nullable Integer columns hold references to other rows only as raw
' numbers. No Association attribute is declared, so there are no navigation properties, and
' related rows must be joined explicitly in queries. With no IsPrimaryKey column, the type can be
' queried but not inserted, updated or deleted through a DataContext.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.TabKontakty")>
Public Class TabKontakty

    Private _ID As Integer

    ''' <summary>
    ''' Integer? lets each reference column be NULL independently; nothing here requires any
    ''' particular one of them to be set.
    ''' </summary>
    Private _IDOrg As Integer?

    Private _IDCisKOs As Integer?

    Private _IDCisZam As Integer?

    Private _IDVztahKOsOrg As Integer?

    Private _Popis As String

    Private _Spojeni As String

    Private _Spojeni2 As String

    Private _Druh As Short

    Private _Kam As Short

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' An identity value generated by the database and refreshed after insert and update; it is not
    ''' marked as the primary key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)> _
    Public Property [ID]() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me._ID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDOrg", DbType:="Int")> _
    Public Property [IDOrg]() As Integer?
        Get
            Return Me._IDOrg
        End Get
        Set
            ' Nullable Equals treats Nothing against Nothing as unchanged, but Nothing against 5
            ' as a change, so in that case the field is written.
            If (Me._IDOrg.Equals(value) = false) Then
                Me._IDOrg = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDCisKOs", DbType:="Int")> _
    Public Property [IDCisKOs]() As Integer?
        Get
            Return Me._IDCisKOs
        End Get
        Set
            If (Me._IDCisKOs.Equals(value) = false) Then
                Me._IDCisKOs = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDCisZam", DbType:="Int")> _
    Public Property [IDCisZam]() As Integer?
        Get
            Return Me._IDCisZam
        End Get
        Set
            If (Me._IDCisZam.Equals(value) = false) Then
                Me._IDCisZam = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDVztahKOsOrg", DbType:="Int")> _
    Public Property [IDVztahKOsOrg]() As Integer?
        Get
            Return Me._IDVztahKOsOrg
        End Get
        Set
            If (Me._IDVztahKOsOrg.Equals(value) = false) Then
                Me._IDVztahKOsOrg = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' All three text columns are NOT NULL and capped at 255 characters, so Spojeni2 is as
    ''' mandatory in the database as Spojeni.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Popis", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)> _
    Public Property [Popis]() As String
        Get
            Return Me._Popis
        End Get
        Set
            If (String.Equals(Me._Popis, value) = false) Then
                Me._Popis = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Spojeni", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)> _
    Public Property [Spojeni]() As String
        Get
            Return Me._Spojeni
        End Get
        Set
            ' The comparison is ordinal and case-sensitive, and either side may be Nothing.
            If (String.Equals(Me._Spojeni, value) = false) Then
                Me._Spojeni = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Spojeni2", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)> _
    Public Property [Spojeni2]() As String
        Get
            Return Me._Spojeni2
        End Get
        Set
            If (String.Equals(Me._Spojeni2, value) = false) Then
                Me._Spojeni2 = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Druh and Kam are NOT NULL SmallInt columns read as Short; both default to 0 on a new
    ''' instance.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Druh", DbType:="SmallInt NOT NULL")> _
    Public Property [Druh]() As Short
        Get
            Return Me._Druh
        End Get
        Set
            If ((Me._Druh = value)  _
                        = false) Then
                Me._Druh = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kam", DbType:="SmallInt NOT NULL")> _
    Public Property [Kam]() As Short
        Get
            Return Me._Kam
        End Get
        Set
            If ((Me._Kam = value)  _
                        = false) Then
                Me._Kam = value
            End If

        End Set
    End Property

End Class
