' Maps one row of the table named in the Table attribute to a tracked LINQ to SQL entity with one
' quantity column. The row is keyed by Document_No_ and Line_No_ together. Setters ignore equal
' values and otherwise raise PropertyChanging before writing and PropertyChanged after, so the
' data context keeps the originals and updates only the changed columns. Every column has
' UpdateCheck.Never, so conflicting edits are caught only through the timestamp version column.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.[Evvolia_EUR$Purch_ Rcpt_ Line]")> _
Public Class Evvolia_EUR_Purch__Rcpt__Line
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _timestamp As System.Data.Linq.Binary

    Private _Document_No_ As String

    Private _Line_No_ As Integer

    Private _Qty__Rcd__Not_Invoiced As Decimal

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The server fills this value and it is refreshed after every insert and update. The version
    ''' check in UPDATE and DELETE uses only this value.
    ''' </summary>
    <Column(Storage:="_timestamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property timestamp() As System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set(value As System.Data.Linq.Binary)
            If (Not (System.Object.Equals(Me._timestamp, value)) = True) Then
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If
        End Set
    End Property

    <Column(Name:="[Document No_]", Storage:="_Document_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Document_No_() As String
        Get
            Return Me._Document_No_
        End Get
        Set(value As String)
            If (String.Equals(Me._Document_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Document_No_ = value
                Me.SendPropertyChanged("Document_No_")
            End If
        End Set
    End Property

    <Column(Name:="[Line No_]", Storage:="_Line_No_", DbType:="Int NOT NULL", IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Line_No_() As Integer
        Get
            Return Me._Line_No_
        End Get
        Set(value As Integer)
            If ((Me._Line_No_ = value) = False) Then
                Me.SendPropertyChanging()
                Me._Line_No_ = value
                Me.SendPropertyChanged("Line_No_")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database column allows Decimal(38,20), but this property can read values only within
    ''' System.Decimal's 28 to 29 significant digits.
    ''' </summary>
    <Column(Name:="[Qty_ Rcd_ Not Invoiced]", Storage:="_Qty__Rcd__Not_Invoiced", DbType:="Decimal(38,20) NOT NULL", UpdateCheck:=UpdateCheck.Never)>
    Public Property Qty__Rcd__Not_Invoiced() As Decimal
        Get
            Return Me._Qty__Rcd__Not_Invoiced
        End Get
        Set(value As Decimal)
            ' The comparison is numeric, so setting 5 when 5.00 is stored raises no events.
            If (Decimal.Compare(Me._Qty__Rcd__Not_Invoiced, value) <> 0) Then
                Me.SendPropertyChanging()
                Me._Qty__Rcd__Not_Invoiced = value
                Me.SendPropertyChanged("Qty__Rcd__Not_Invoiced")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Has no effect without subscribers. The change tracker subscribes so it can copy the original
    ''' values before the field is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
