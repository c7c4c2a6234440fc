' Maps dbo.TabNakladovyOkruh as a fully tracked LINQ to SQL entity with Id as its primary key.
' Every column setter raises PropertyChanging before writing its field and PropertyChanged after,
' which lets a DataContext copy original values only when an object is about to change. Two
' one-to-many collections link to TabSvSKarta and TabKontaktJednani rows by matching this row's
' Cislo text against their CisloNO and NakladovyOkruh columns, not by Id. The EntitySet callbacks
' keep each child's back-reference in step with its membership in these collections.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.TabNakladovyOkruh")>
Public Class TabNakladovyOkruh
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty property name is reused for every
    ''' PropertyChanging event, so handlers cannot tell from it which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Id As Integer

    Private _Nazev As String

    Private _Cislo As String

    Private _DatPorizeni As Date

    Private _Zmenil As String

    Private _BlokovaniEditoru As Short?

    ''' <summary>
    ''' The child collections are created in the constructor and the field is never reassigned; the
    ''' property setters copy into them with Assign.
    ''' </summary>
    Private _TabSvSKartas As EntitySet(Of TabSvSKarta)

    Private _TabKontaktJednanis As EntitySet(Of TabKontaktJednani)

    Public Sub New()
        MyBase.New()
        ' Passing the attach and detach callbacks means each Add or Remove on the set also updates
        ' the child's TabNakladovyOkruh reference.
        Me._TabSvSKartas = New EntitySet(Of TabSvSKarta)(AddressOf Me.attach_TabSvSKartas, AddressOf Me.detach_TabSvSKartas)
        Me._TabKontaktJednanis = New EntitySet(Of TabKontaktJednani)(AddressOf Me.attach_TabKontaktJednanis, AddressOf Me.detach_TabKontaktJednanis)
    End Sub

    ''' <summary>
    ''' AutoSync.OnInsert refreshes the identity from the database only after an insert.
    ''' IsPrimaryKey is what lets a DataContext track, update and delete these rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property [Id]() As Integer
        Get
            Return Me._Id
        End Get
        Set
            If ((Me._Id = value)  _
                        = false) Then
                ' Changing must fire before the field is written so a tracking DataContext can
                ' copy the original value. If it fired afterwards, the new value would be recorded
                ' as the original.
                Me.SendPropertyChanging
                Me._Id = value
                Me.SendPropertyChanged("Id")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nazev", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property [Nazev]() As String
        Get
            Return Me._Nazev
        End Get
        Set
            If (String.Equals(Me._Nazev, value) = false) Then
                Me.SendPropertyChanging
                Me._Nazev = value
                Me.SendPropertyChanged("Nazev")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Both associations join on Cislo, so changing it changes which TabSvSKarta and
    ''' TabKontaktJednani rows belong to this one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cislo", DbType:="NVarChar(15) NOT NULL", CanBeNull:=false)> _
    Public Property [Cislo]() As String
        Get
            Return Me._Cislo
        End Get
        Set
            If (String.Equals(Me._Cislo, value) = false) Then
                Me.SendPropertyChanging
                Me._Cislo = value
                Me.SendPropertyChanged("Cislo")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BlokovaniEditoru", DbType:="SmallInt")> _
    Public Property [BlokovaniEditoru]() As Short?
        Get
            Return Me._BlokovaniEditoru
        End Get
        Set
            If (Me._BlokovaniEditoru.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BlokovaniEditoru = value
                Me.SendPropertyChanged("BlokovaniEditoru")
            End If

        End Set
    End Property

    ''' <summary>
    ''' With ThisKey Cislo and OtherKey CisloNO, a TabSvSKarta row belongs here when its CisloNO
    ''' equals this row's Cislo string.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabNakladovyOkruh_TabSvSKarta", Storage:="_TabSvSKartas", ThisKey:="Cislo", OtherKey:="CisloNO")> _
    Public Property [TabSvSKartas]() As EntitySet(Of TabSvSKarta)
        Get
            Return Me._TabSvSKartas
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than swapping the reference,
            ' so the attach and detach callbacks stay wired to it.
            Me._TabSvSKartas.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabNakladovyOkruh_TabKontaktJednani", Storage:="_TabKontaktJednanis", ThisKey:="Cislo", OtherKey:="NakladovyOkruh")> _
    Public Property [TabKontaktJednanis]() As EntitySet(Of TabKontaktJednani)
        Get
            Return Me._TabKontaktJednanis
        End Get
        Set
            Me._TabKontaktJednanis.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' No event is raised when nothing has subscribed, for example when the object is not
        ' attached to a tracking DataContext.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing event, each PropertyChanged event carries the property's name,
            ' for example "Nazev".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    Private Sub attach_TabSvSKartas(ByVal entity As TabSvSKarta)
        ' Raised first so this parent is marked as changing before the child's reference moves to
        ' it.
        Me.SendPropertyChanging
        entity.TabNakladovyOkruh = Me
    End Sub

    Private Sub detach_TabSvSKartas(ByVal entity As TabSvSKarta)
        Me.SendPropertyChanging
        entity.TabNakladovyOkruh = Nothing
    End Sub

    Private Sub attach_TabKontaktJednanis(ByVal entity As TabKontaktJednani)
        Me.SendPropertyChanging
        entity.TabNakladovyOkruh = Me
    End Sub

    Private Sub detach_TabKontaktJednanis(ByVal entity As TabKontaktJednani)
        Me.SendPropertyChanging
        entity.TabNakladovyOkruh = Nothing
    End Sub

End Class
