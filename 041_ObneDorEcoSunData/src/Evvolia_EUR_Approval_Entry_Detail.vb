' Maps one row of the table named in the Table attribute to an object that LINQ to SQL reads,
' tracks and writes back. The key is the four columns Document_No_, Line_No_, Dimension_Code and
' Dimension_Value taken together. Each setter ignores a value equal to the current one. Otherwise
' it calls SendPropertyChanging before storing and SendPropertyChanged after, so the change
' tracker can record the original and update only changed columns. Every column has
' UpdateCheck.Never, so conflicts are detected through the timestamp version column alone.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.[Evvolia_EUR$Approval Entry Detail]")> _
Public Class Evvolia_EUR_Approval_Entry_Detail
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so listeners learn that a change is coming but not which property it affects.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each Column attribute names one of these fields as its Storage, so LINQ to SQL fills them
    ''' directly when it loads rows, without going through the setters and without raising events.
    ''' </summary>
    Private _timestamp As System.Data.Linq.Binary

    Private _Document_No_ As String

    Private _Line_No_ As Integer

    Private _Dimension_Code As String

    Private _Dimension_Value As String

    Private _Amount As Decimal

    Private _Note As String

    Private _G_L_Account_No_ As String

    Private _Fa_No_ As String

    Private _Receipt_No_ As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The server sets this rowversion. IsDbGenerated leaves it out of INSERTs, and AutoSync.Always
    ''' reads it back after each insert and update. IsVersion puts it in the WHERE clause of UPDATE
    ''' and DELETE, so if the row changed after it was read, SubmitChanges raises a
    ''' ChangeConflictException.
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

    ''' <summary>
    ''' Part of the composite key, and LINQ to SQL rejects a change to a key member of an entity it
    ''' already tracks, so set this before inserting or attaching.
    ''' </summary>
    <Column(Name:="[Document No_]", Storage:="_Document_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Document_No_() As String
        Get
            Return Me._Document_No_
        End Get
        Set(value As String)
            ' String.Equals compares ordinally and is case-sensitive, so changing "A1" to "a1"
            ' still raises both events.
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

    <Column(Name:="[Dimension Code]", Storage:="_Dimension_Code", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Dimension_Code() As String
        Get
            Return Me._Dimension_Code
        End Get
        Set(value As String)
            If (String.Equals(Me._Dimension_Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Dimension_Code = value
                Me.SendPropertyChanged("Dimension_Code")
            End If
        End Set
    End Property

    <Column(Name:="[Dimension Value]", Storage:="_Dimension_Value", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Dimension_Value() As String
        Get
            Return Me._Dimension_Value
        End Get
        Set(value As String)
            If (String.Equals(Me._Dimension_Value, value) = False) Then
                Me.SendPropertyChanging()
                Me._Dimension_Value = value
                Me.SendPropertyChanged("Dimension_Value")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(38,20) allows 38 digits with 20 after the point, which is more than System.Decimal
    ''' holds. Only stored values within Decimal's 28 to 29 significant digits can be read into this
    ''' property.
    ''' </summary>
    <Column(Storage:="_Amount", DbType:="Decimal(38,20) NOT NULL", UpdateCheck:=UpdateCheck.Never)>
    Public Property Amount() As Decimal
        Get
            Return Me._Amount
        End Get
        Set(value As Decimal)
            ' Decimal.Compare compares numerically, so replacing 1.0 with 1.00 counts as no change
            ' and raises no events, even though the scale differs.
            If (Decimal.Compare(Me._Amount, value) <> 0) Then
                Me.SendPropertyChanging()
                Me._Amount = value
                Me.SendPropertyChanged("Amount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column type limits this to 50 characters, so the server rejects longer text when changes
    ''' are submitted, and the column does not accept Nothing.
    ''' </summary>
    <Column(Storage:="_Note", DbType:="VarChar(50) NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)>
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(value As String)
            If (String.Equals(Me._Note, value) = False) Then
                Me.SendPropertyChanging()
                Me._Note = value
                Me.SendPropertyChanged("Note")
            End If
        End Set
    End Property

    <Column(Name:="[G_L Account No_]", Storage:="_G_L_Account_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)>
    Public Property G_L_Account_No_() As String
        Get
            Return Me._G_L_Account_No_
        End Get
        Set(value As String)
            If (String.Equals(Me._G_L_Account_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._G_L_Account_No_ = value
                Me.SendPropertyChanged("G_L_Account_No_")
            End If
        End Set
    End Property

    <Column(Name:="[Fa No_]", Storage:="_Fa_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)>
    Public Property Fa_No_() As String
        Get
            Return Me._Fa_No_
        End Get
        Set(value As String)
            If (String.Equals(Me._Fa_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Fa_No_ = value
                Me.SendPropertyChanged("Fa_No_")
            End If
        End Set
    End Property

    <Column(Name:="[Receipt No_]", Storage:="_Receipt_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)>
    Public Property Receipt_No_() As String
        Get
            Return Me._Receipt_No_
        End Get
        Set(value As String)
            If (String.Equals(Me._Receipt_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Receipt_No_ = value
                Me.SendPropertyChanged("Receipt_No_")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before the field is written so the change tracker can copy the entity's original
    ''' state first. With no subscribers it does nothing.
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
