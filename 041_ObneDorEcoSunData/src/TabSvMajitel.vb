' Maps dbo.TabSvMajitel as a tracked LINQ to SQL entity that links one TabSvSKarta row (IDHlavicka
' to its ID) with one TabCisOrg row (CisloOrg to its CisloOrg). Each link is held twice, as a raw
' key column and as an EntityRef, and the code keeps the two consistent. The navigation setters
' write the key field and update the parent's TabSvMajitels collection, while the key setters
' refuse a new value once the EntityRef has been loaded or assigned. Column setters raise
' PropertyChanging before the write and PropertyChanged after it, so a DataContext can track
' original values.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.TabSvMajitel")>
Public Class TabSvMajitel
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _CisloOrg As Integer

    Private _IDHlavicka As Integer

    Private _Autor As String

    Private _DatPorizeni As Date

    Private _Zmenil As String

    Private _DatZmeny As Date?

    ''' <summary>
    ''' These start empty; HasLoadedOrAssignedValue stays false until the parent is loaded or code
    ''' assigns the navigation property.
    ''' </summary>
    Private _TabSvSKarta As EntityRef(Of TabSvSKarta)

    Private _TabCisOrg As EntityRef(Of TabCisOrg)

    Public Sub New()
        MyBase.New()
        Me._TabSvSKarta = New EntityRef(Of TabSvSKarta)()
        Me._TabCisOrg = New EntityRef(Of TabCisOrg)()
    End Sub

    ''' <summary>
    ''' The primary key is filled by the database on insert, and AutoSync.OnInsert copies the
    ''' generated value back into _ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property [ID]() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloOrg", DbType:="Int NOT NULL")> _
    Public Property [CisloOrg]() As Integer
        Get
            Return Me._CisloOrg
        End Get
        Set
            If ((Me._CisloOrg = value)  _
                        = false) Then
                ' Once the TabCisOrg reference holds a value, a different raw key would disagree
                ' with it, so this throws ForeignKeyReferenceAlreadyHasValueException. Assigning
                ' the same number is skipped by the outer check and does not throw. To change the
                ' link after that point, set TabCisOrg instead.
                If Me._TabCisOrg.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging
                Me._CisloOrg = value
                Me.SendPropertyChanged("CisloOrg")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDHlavicka", DbType:="Int NOT NULL")> _
    Public Property [IDHlavicka]() As Integer
        Get
            Return Me._IDHlavicka
        End Get
        Set
            If ((Me._IDHlavicka = value)  _
                        = false) Then
                ' The link to TabSvSKarta has the same guard. For example, after TabSvSKarta is
                ' set to a row with ID 7, IDHlavicka = 7 does nothing, but IDHlavicka = 8 throws.
                If Me._TabSvSKarta.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging
                Me._IDHlavicka = value
                Me.SendPropertyChanged("IDHlavicka")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Autor", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)> _
    Public Property [Autor]() As String
        Get
            Return Me._Autor
        End Get
        Set
            If (String.Equals(Me._Autor, value) = false) Then
                Me.SendPropertyChanging
                Me._Autor = value
                Me.SendPropertyChanged("Autor")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatPorizeni", DbType:="DateTime NOT NULL")> _
    Public Property [DatPorizeni]() As Date
        Get
            Return Me._DatPorizeni
        End Get
        Set
            If ((Me._DatPorizeni = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._DatPorizeni = value
                Me.SendPropertyChanged("DatPorizeni")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zmenil", DbType:="NVarChar(128)")> _
    Public Property [Zmenil]() As String
        Get
            Return Me._Zmenil
        End Get
        Set
            If (String.Equals(Me._Zmenil, value) = false) Then
                Me.SendPropertyChanging
                Me._Zmenil = value
                Me.SendPropertyChanged("Zmenil")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatZmeny", DbType:="DateTime")> _
    Public Property [DatZmeny]() As Date?
        Get
            Return Me._DatZmeny
        End Get
        Set
            If (Me._DatZmeny.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DatZmeny = value
                Me.SendPropertyChanged("DatZmeny")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabSvSKarta_TabSvMajitel", Storage:="_TabSvSKarta", ThisKey:="IDHlavicka", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property [TabSvSKarta]() As TabSvSKarta
        Get
            Return Me._TabSvSKarta.Entity
        End Get
        Set
            Dim previousValue As TabSvSKarta = Me._TabSvSKarta.Entity
            ' This runs when the parent differs or when the EntityRef has never been loaded or
            ' assigned, so even a first assignment of Nothing goes through and marks the reference
            ' as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TabSvSKarta.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove so that, if the removal calls back
                    ' into this setter with Nothing, the values already match and the setter
                    ' returns without recursing.
                    Me._TabSvSKarta.Entity = Nothing
                    previousValue.TabSvMajitels.Remove(Me)
                End If

                Me._TabSvSKarta.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TabSvMajitels.Add(Me)
                    ' The key field is written directly, bypassing the IDHlavicka setter and its
                    ' guard; only the TabSvSKarta change notification covers both updates.
                    Me._IDHlavicka = value.ID
                Else
                    ' Nothing assigned to an Integer becomes 0, so clearing the link leaves
                    ' IDHlavicka at 0 rather than NULL in this NOT NULL column.
                    Me._IDHlavicka = Nothing
                End If

                Me.SendPropertyChanged("TabSvSKarta")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabSvMajitel", Storage:="_TabCisOrg", ThisKey:="CisloOrg", OtherKey:="CisloOrg", IsForeignKey:=true)> _
    Public Property [TabCisOrg]() As TabCisOrg
        Get
            Return Me._TabCisOrg.Entity
        End Get
        Set
            Dim previousValue As TabCisOrg = Me._TabCisOrg.Entity
            ' The TabCisOrg link follows the same sequence: it detaches from the old parent's
            ' TabSvMajitels, attaches to the new one, then copies the new parent's CisloOrg (or 0
            ' when Nothing) into _CisloOrg.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TabCisOrg.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._TabCisOrg.Entity = Nothing
                    previousValue.TabSvMajitels.Remove(Me)
                End If

                Me._TabCisOrg.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TabSvMajitels.Add(Me)
                    Me._CisloOrg = value.CisloOrg
                Else
                    Me._CisloOrg = Nothing
                End If

                Me.SendPropertyChanged("TabCisOrg")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' This reuses the shared empty-name args, so handlers learn only that something on this
        ' object is about to change.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
