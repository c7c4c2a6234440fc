' Maps rows of the dbo.TabCisKOs table to objects for LINQ to SQL. Each property is backed by the
' private field named in its Column attribute's Storage, and LINQ to SQL fills that field directly
' when it materializes rows. No column carries IsPrimaryKey, so LINQ to SQL can query this type
' but cannot insert, update or delete it through a DataContext. The class raises no change
' notifications; each setter just stores the value, skipping the write when it equals the current
' one. The IsDbGenerated columns (ID, PrijmeniJmeno and PrijmeniJmenoTituly) get their values from
' the database, not from code.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.TabCisKOs")>
Public Class TabCisKO

    ''' <summary>
    ''' Backing fields hold the raw column values. On a new instance the numeric fields are 0, and
    ''' the strings and DatumNarozeni are Nothing, until a row is loaded or code assigns them.
    ''' </summary>
    Private _ID As Integer

    Private _Cislo As Integer

    Private _Jmeno As String

    Private _Prijmeni As String

    Private _RodnePrijmeni As String

    Private _TitulPred As String

    Private _TitulZa As String

    Private _DatumNarozeni As DateTime?

    Private _RodneCislo As String

    Private _MistoNarozeni As String

    Private _Ulice As String

    Private _Misto As String

    Private _PSC As String

    Private _AdrZeme As String

    Private _CisloOP As String

    Private _CisloPasu As String

    Private _Pohlavi As Short

    Private _PrijmeniJmeno As String

    Private _PrijmeniJmenoTituly As String

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to create instances when it materializes query
    ''' results.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is a database-generated identity. AutoSync.Always asks LINQ to SQL to refresh it from
    ''' the database after insert and update, so the stored value is the database's, not one
    ''' assigned in code.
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cislo", DbType:="Int NOT NULL")> _
    Public Property [Cislo]() As Integer
        Get
            Return Me._Cislo
        End Get
        Set
            If ((Me._Cislo = value)  _
                        = false) Then
                Me._Cislo = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Unlike Prijmeni and RodnePrijmeni, this column accepts NULL, so Nothing is a valid stored
    ''' value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jmeno", DbType:="NVarChar(100)")> _
    Public Property [Jmeno]() As String
        Get
            Return Me._Jmeno
        End Get
        Set
            ' The Shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Nothing against Nothing skips the write, while "abc" against "ABC" counts as a
            ' change and is stored.
            If (String.Equals(Me._Jmeno, value) = false) Then
                Me._Jmeno = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL with CanBeNull false, so rows read from the database always supply a
    ''' string here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Prijmeni", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [Prijmeni]() As String
        Get
            Return Me._Prijmeni
        End Get
        Set
            If (String.Equals(Me._Prijmeni, value) = false) Then
                Me._Prijmeni = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RodnePrijmeni", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [RodnePrijmeni]() As String
        Get
            Return Me._RodnePrijmeni
        End Get
        Set
            If (String.Equals(Me._RodnePrijmeni, value) = false) Then
                Me._RodnePrijmeni = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Both title columns are NOT NULL, so a missing title cannot be represented by NULL in this
    ''' table.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TitulPred", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [TitulPred]() As String
        Get
            Return Me._TitulPred
        End Get
        Set
            If (String.Equals(Me._TitulPred, value) = false) Then
                Me._TitulPred = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TitulZa", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [TitulZa]() As String
        Get
            Return Me._TitulZa
        End Get
        Set
            If (String.Equals(Me._TitulZa, value) = false) Then
                Me._TitulZa = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatumNarozeni", DbType:="DateTime")> _
    Public Property [DatumNarozeni]() As DateTime?
        Get
            Return Me._DatumNarozeni
        End Get
        Set
            ' Nullable(Of DateTime).Equals treats two Nothing values as equal and treats Nothing
            ' against a date as different, so clearing a set date does assign.
            If (Me._DatumNarozeni.Equals(value) = false) Then
                Me._DatumNarozeni = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RodneCislo", DbType:="NVarChar(11) NOT NULL", CanBeNull:=false)> _
    Public Property [RodneCislo]() As String
        Get
            Return Me._RodneCislo
        End Get
        Set
            If (String.Equals(Me._RodneCislo, value) = false) Then
                Me._RodneCislo = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MistoNarozeni", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [MistoNarozeni]() As String
        Get
            Return Me._MistoNarozeni
        End Get
        Set
            If (String.Equals(Me._MistoNarozeni, value) = false) Then
                Me._MistoNarozeni = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ulice", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [Ulice]() As String
        Get
            Return Me._Ulice
        End Get
        Set
            If (String.Equals(Me._Ulice, value) = false) Then
                Me._Ulice = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Misto", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [Misto]() As String
        Get
            Return Me._Misto
        End Get
        Set
            If (String.Equals(Me._Misto, value) = false) Then
                Me._Misto = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PSC", DbType:="NVarChar(10)")> _
    Public Property [PSC]() As String
        Get
            Return Me._PSC
        End Get
        Set
            If (String.Equals(Me._PSC, value) = false) Then
                Me._PSC = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdrZeme", DbType:="NVarChar(3)")> _
    Public Property [AdrZeme]() As String
        Get
            Return Me._AdrZeme
        End Get
        Set
            If (String.Equals(Me._AdrZeme, value) = false) Then
                Me._AdrZeme = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloOP", DbType:="NVarChar(15) NOT NULL", CanBeNull:=false)> _
    Public Property [CisloOP]() As String
        Get
            Return Me._CisloOP
        End Get
        Set
            If (String.Equals(Me._CisloOP, value) = false) Then
                Me._CisloOP = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloPasu", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false)> _
    Public Property [CisloPasu]() As String
        Get
            Return Me._CisloPasu
        End Get
        Set
            If (String.Equals(Me._CisloPasu, value) = false) Then
                Me._CisloPasu = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' A Short mapped to a NOT NULL SmallInt; a new instance holds 0 until a row is loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pohlavi", DbType:="SmallInt NOT NULL")> _
    Public Property [Pohlavi]() As Short
        Get
            Return Me._Pohlavi
        End Get
        Set
            If ((Me._Pohlavi = value)  _
                        = false) Then
                Me._Pohlavi = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Computed by the database (IsDbGenerated) and refreshed after insert and update
    ''' (AutoSync.Always). UpdateCheck.Never keeps it out of the WHERE clause LINQ to SQL builds for
    ''' optimistic concurrency checks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrijmeniJmeno", AutoSync:=AutoSync.Always, DbType:="NVarChar(201)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property [PrijmeniJmeno]() As String
        Get
            Return Me._PrijmeniJmeno
        End Get
        Set
            If (String.Equals(Me._PrijmeniJmeno, value) = false) Then
                Me._PrijmeniJmeno = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Follows the same database-generated pattern as PrijmeniJmeno, with a 403-character limit.
    ''' Because it is refreshed after every insert and update, whatever code assigns here is
    ''' replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrijmeniJmenoTituly", AutoSync:=AutoSync.Always, DbType:="NVarChar(403)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property [PrijmeniJmenoTituly]() As String
        Get
            Return Me._PrijmeniJmenoTituly
        End Get
        Set
            If (String.Equals(Me._PrijmeniJmenoTituly, value) = false) Then
                Me._PrijmeniJmenoTituly = value
            End If

        End Set
    End Property

End Class
