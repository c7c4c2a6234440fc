' Maps three SQL Server tables to LINQ to SQL entity classes, one object per row: a dimension
' value table, an incoming-invoice book and a vendor table. Each class holds its column values in
' private fields that the mapping attributes name as Storage, so LINQ to SQL fills those fields
' directly when it reads rows. Property setters are the path for changes made in code. Each setter
' raises PropertyChanging first, then stores the value, then raises PropertyChanged, so a change
' tracker subscribed to these events is told before the value changes. Every class carries a
' rowversion column that serves as its optimistic concurrency token.
Imports ObneDor.EcoSun.Data
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Maps to a table whose name holds a dollar sign and spaces, so the name must stay bracketed for
''' SQL Server to parse it.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Evvolia_EUR$Dimension Value]")>
Public Class Evvolia_EUR_Dimension_Value
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Leaves every field at its default: strings are Nothing, bytes are 0, the binary version is
    ''' Nothing and the date is DateTime.MinValue, which lies below the range of the SQL DateTime
    ''' type. A new row therefore needs its NOT NULL columns set before it is inserted.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Holds the server-generated row version; code should not assign it, since the database
    ''' produces it on every insert and update.
    ''' </summary>
    Private _timestamp As Global.System.Data.Linq.Binary

    Private _Dimension_Code As String

    Private _Code As String

    Private _Name As String

    Private _Blocked As Byte

    Private _Ukoncene As Byte

    Private _Dátum_uzavretia As System.DateTime

    ''' <summary>
    ''' IsVersion makes this the only value LINQ to SQL compares when it updates or deletes the row,
    ''' which is why every other column says UpdateCheck Never. AutoSync Always reads the new value
    ''' back after each insert and update, so a later submit checks against the current version.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property timestamp() As Global.System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set

            ' Object.Equals copes with Nothing on either side and otherwise uses Binary's own
            ' Equals, so a first assignment onto an unset version still counts as a change.
            If (Object.Equals(Me._timestamp, value) = False) Then
                ' Raised before the field is written, so a listener can still read the old value;
                ' swapping these two lines would hide the original value from it.
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If

        End Set
    End Property

    ''' <summary>
    ''' First half of a composite primary key with Code; the pair, not either column alone,
    ''' identifies a row, and changing either on a loaded row changes its identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Dimension Code]", Storage:="_Dimension_Code", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Dimension_Code() As String
        Get
            Return Me._Dimension_Code
        End Get
        Set

            ' String.Equals compares ordinally and case-sensitively, so changing "abc" to "ABC"
            ' counts as a change and raises both events.
            If (String.Equals(Me._Dimension_Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Dimension_Code = value
                Me.SendPropertyChanged("Dimension_Code")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Second key column. With no Name given, it maps to a column called Code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set

            If (String.Equals(Me._Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Code = value
                Me.SendPropertyChanged("Code")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Limited to 50 characters by the column type; a longer string fails at the database when
    ''' changes are submitted, not here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(50) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set

            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Mapped as TinyInt, so only 0 to 255 fits. In the vendor class the column of the same name is
    ''' an Int.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Blocked", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Blocked() As Byte
        Get
            Return Me._Blocked
        End Get
        Set

            ' Value types compare with =, so assigning the current value again raises no events.
            If ((Me._Blocked = value) = False) Then
                Me.SendPropertyChanging()
                Me._Blocked = value
                Me.SendPropertyChanged("Blocked")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ukoncene", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Ukoncene() As Byte
        Get
            Return Me._Ukoncene
        End Get
        Set

            If ((Me._Ukoncene = value) = False) Then
                Me.SendPropertyChanging()
                Me._Ukoncene = value
                Me.SendPropertyChanged("Ukoncene")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The column name has a space and a diacritic, so it is bracketed, while the property uses an
    ''' underscore in place of the space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Dátum uzavretia]", Storage:="_Dátum_uzavretia", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Dátum_uzavretia() As System.DateTime
        Get
            Return Me._Dátum_uzavretia
        End Get
        Set

            ' DateTime equality compares ticks only, so two values with the same ticks but a
            ' different Kind count as unchanged and raise no events.
            If ((Me._Dátum_uzavretia = value) = False) Then
                Me.SendPropertyChanging()
                Me._Dátum_uzavretia = value
                Me.SendPropertyChanged("Dátum_uzavretia")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Raised with an empty property name on every change; listeners learn that the object is about
    ''' to change, not which member.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared by all instances and created once, so a change notification allocates no arguments
    ''' object; its empty name means "some property".
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate Visual Basic creates for the event, and it is
    ''' Nothing while no handler is attached. Overridable lets a derived class replace how the
    ''' notice is sent.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing notice, this one names the property and allocates new arguments on each
    ''' call, so the name passed in must match the property's name exactly for binding code to
    ''' react.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub


End Class

''' <summary>
''' Maps to the invoice book table; the table name contains spaces and Slovak diacritics, hence the
''' brackets.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Evvolia_EUR$Kniha došlých faktúr]")>
Public Class Evvolia_EUR_Kniha_došlých_faktúr
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Public Sub New()
    End Sub

    Private _timestamp As Global.System.Data.Linq.Binary

    ''' <summary>
    ''' Backs the single primary key of this table.
    ''' </summary>
    Private _No_1 As String

    Private _Vendor_No_ As String

    Private _Order_No_ As String

    Private _Employer As String

    Private _Amount As Decimal

    Private _Currency_Code As String

    Private _IČ_DPH As String

    ''' <summary>
    ''' Like the other DateTime fields, starts at DateTime.MinValue until set, which SQL DateTime
    ''' cannot store.
    ''' </summary>
    Private _DatUplDPH As System.DateTime

    Private _Spracovane As Byte

    Private _Doc__Layout As String

    Private _Registration_No_ As String

    Private _Zlikvidovane As Byte

    Private _DatumLikvidacie As System.DateTime

    Private _Completed As Byte

    Private _Due_Date As System.DateTime

    Private _Payment_Discount As Byte

    ''' <summary>
    ''' Same concurrency pattern as in the dimension class: the server sets this value and only this
    ''' value is checked when the row is updated.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property timestamp() As Global.System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set

            If (Object.Equals(Me._timestamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Sole primary key here; with no Name given, the property maps to a column named No_1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_No_1", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property No_1() As String
        Get
            Return Me._No_1
        End Get
        Set

            If (String.Equals(Me._No_1, value) = False) Then
                Me.SendPropertyChanging()
                Me._No_1 = value
                Me.SendPropertyChanged("No_1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Holds up to 10 characters, while the vendor table's key takes up to 20; no association
    ''' attribute links the two classes, so any join has to be written in the query.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Vendor No_]", Storage:="_Vendor_No_", DbType:="VarChar(10) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Vendor_No_() As String
        Get
            Return Me._Vendor_No_
        End Get
        Set

            If (String.Equals(Me._Vendor_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Vendor_No_ = value
                Me.SendPropertyChanged("Vendor_No_")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Stored as text of up to 20 characters; nothing in this class ties it to another table.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Order No_]", Storage:="_Order_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Order_No_() As String
        Get
            Return Me._Order_No_
        End Get
        Set

            If (String.Equals(Me._Order_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Order_No_ = value
                Me.SendPropertyChanged("Order_No_")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Ten characters at most, like the vendor and currency columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Employer", DbType:="VarChar(10) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Employer() As String
        Get
            Return Me._Employer
        End Get
        Set

            If (String.Equals(Me._Employer, value) = False) Then
                Me.SendPropertyChanging()
                Me._Employer = value
                Me.SendPropertyChanged("Employer")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The column allows 18 digits before the point and 20 after, while a .NET Decimal keeps 28 to
    ''' 29 significant digits in all, so not every stored value has an exact Decimal form.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Amount", DbType:="Decimal(38,20) NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Amount() As Decimal
        Get
            Return Me._Amount
        End Get
        Set

            ' Decimal equality ignores scale: setting 1.00 when the field holds 1.0 compares
            ' equal, so no events are raised and the stored scale is kept.
            If ((Me._Amount = value) = False) Then
                Me.SendPropertyChanging()
                Me._Amount = value
                Me.SendPropertyChanged("Amount")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Bracketed because of the space in the column name; holds up to 10 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Currency Code]", Storage:="_Currency_Code", DbType:="VarChar(10) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Currency_Code() As String
        Get
            Return Me._Currency_Code
        End Get
        Set

            If (String.Equals(Me._Currency_Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Currency_Code = value
                Me.SendPropertyChanged("Currency_Code")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same bracketed column name and 20-character limit as in the vendor class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[IČ DPH]", Storage:="_IČ_DPH", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property IČ_DPH() As String
        Get
            Return Me._IČ_DPH
        End Get
        Set

            If (String.Equals(Me._IČ_DPH, value) = False) Then
                Me.SendPropertyChanging()
                Me._IČ_DPH = value
                Me.SendPropertyChanged("IČ_DPH")
            End If

        End Set
    End Property

    ''' <summary>
    ''' A NOT NULL DateTime, so a value must be assigned before an insert; the default
    ''' DateTime.MinValue is out of the SQL DateTime range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatUplDPH", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property DatUplDPH() As System.DateTime
        Get
            Return Me._DatUplDPH
        End Get
        Set

            If ((Me._DatUplDPH = value) = False) Then
                Me.SendPropertyChanging()
                Me._DatUplDPH = value
                Me.SendPropertyChanged("DatUplDPH")
            End If

        End Set
    End Property

    ''' <summary>
    ''' A TinyInt flag column; any value from 0 to 255 fits, and this class gives none of them a
    ''' meaning.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Spracovane", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Spracovane() As Byte
        Get
            Return Me._Spracovane
        End Get
        Set

            If ((Me._Spracovane = value) = False) Then
                Me.SendPropertyChanging()
                Me._Spracovane = value
                Me.SendPropertyChanged("Spracovane")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The column name has an underscore before a space, giving the property its double underscore;
    ''' up to 128 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Doc_ Layout]", Storage:="_Doc__Layout", DbType:="VarChar(128) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Doc__Layout() As String
        Get
            Return Me._Doc__Layout
        End Get
        Set

            If (String.Equals(Me._Doc__Layout, value) = False) Then
                Me.SendPropertyChanging()
                Me._Doc__Layout = value
                Me.SendPropertyChanged("Doc__Layout")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same name and length as the vendor column of that name; this class does not check that the
    ''' two agree.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Registration No_]", Storage:="_Registration_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Registration_No_() As String
        Get
            Return Me._Registration_No_
        End Get
        Set

            If (String.Equals(Me._Registration_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Registration_No_ = value
                Me.SendPropertyChanged("Registration_No_")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Another TinyInt column, independent of Spracovane; setting one does not touch the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zlikvidovane", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Zlikvidovane() As Byte
        Get
            Return Me._Zlikvidovane
        End Get
        Set

            If ((Me._Zlikvidovane = value) = False) Then
                Me.SendPropertyChanging()
                Me._Zlikvidovane = value
                Me.SendPropertyChanged("Zlikvidovane")
            End If

        End Set
    End Property

    ''' <summary>
    ''' No code here links this date to Zlikvidovane; each is set on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatumLikvidacie", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property DatumLikvidacie() As System.DateTime
        Get
            Return Me._DatumLikvidacie
        End Get
        Set

            If ((Me._DatumLikvidacie = value) = False) Then
                Me.SendPropertyChanging()
                Me._DatumLikvidacie = value
                Me.SendPropertyChanged("DatumLikvidacie")
            End If

        End Set
    End Property

    ''' <summary>
    ''' A byte column with the same 0 to 255 range as the other flags.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Completed", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Completed() As Byte
        Get
            Return Me._Completed
        End Get
        Set

            If ((Me._Completed = value) = False) Then
                Me.SendPropertyChanging()
                Me._Completed = value
                Me.SendPropertyChanged("Completed")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Bracketed column name; compared by ticks like the other dates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Due Date]", Storage:="_Due_Date", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Due_Date() As System.DateTime
        Get
            Return Me._Due_Date
        End Get
        Set

            If ((Me._Due_Date = value) = False) Then
                Me.SendPropertyChanging()
                Me._Due_Date = value
                Me.SendPropertyChanged("Due_Date")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Mapped as TinyInt, so a Byte between 0 and 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Payment Discount]", Storage:="_Payment_Discount", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Payment_Discount() As Byte
        Get
            Return Me._Payment_Discount
        End Get
        Set

            If ((Me._Payment_Discount = value) = False) Then
                Me.SendPropertyChanging()
                Me._Payment_Discount = value
                Me.SendPropertyChanged("Payment_Discount")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Raised by every setter in this class before its field changes.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance per class; the three classes each keep their own.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Sent before each assignment; with no handler attached, nothing is raised and the setter just
    ''' stores the value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Sent after each assignment with the property name, so handlers see the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub


End Class

''' <summary>
''' Maps to the vendor table; its name has no spaces, so only the dollar sign sits inside the
''' unbracketed name.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Evvolia_EUR$Vendor")>
Public Class Evvolia_EUR_Vendor
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Leaves Blocked at 0 and every string at Nothing, which cannot be inserted into these NOT
    ''' NULL columns.
    ''' </summary>
    Public Sub New()
    End Sub

    Private _timestamp As Global.System.Data.Linq.Binary

    Private _No_ As String

    Private _Name As String

    ''' <summary>
    ''' An Integer here, where the dimension class uses a Byte for a column of the same name.
    ''' </summary>
    Private _Blocked As Integer

    Private _Registration_No_ As String

    Private _IČ_DPH As String

    ''' <summary>
    ''' Row version again: database-generated, read back after each write and the only column
    ''' checked on update.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property timestamp() As Global.System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set

            If (Object.Equals(Me._timestamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Single-column primary key of up to 20 characters; changing it on a loaded row changes which
    ''' row the object stands for.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property No_() As String
        Get
            Return Me._No_
        End Get
        Set

            If (String.Equals(Me._No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._No_ = value
                Me.SendPropertyChanged("No_")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Only 30 characters, shorter than the 50 allowed for the dimension value name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(30) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set

            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Mapped as Int, so it takes the full Integer range, not just 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Blocked", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Blocked() As Integer
        Get
            Return Me._Blocked
        End Get
        Set

            ' An Integer compared with =; assigning the same number again raises no events.
            If ((Me._Blocked = value) = False) Then
                Me.SendPropertyChanging()
                Me._Blocked = value
                Me.SendPropertyChanged("Blocked")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Matches the invoice book column in name and length, though neither class refers to the
    ''' other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Registration No_]", Storage:="_Registration_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Registration_No_() As String
        Get
            Return Me._Registration_No_
        End Get
        Set

            If (String.Equals(Me._Registration_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Registration_No_ = value
                Me.SendPropertyChanged("Registration_No_")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same column as in the invoice book; a string compared ordinally, so a difference only in
    ''' case still counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[IČ DPH]", Storage:="_IČ_DPH", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property IČ_DPH() As String
        Get
            Return Me._IČ_DPH
        End Get
        Set

            If (String.Equals(Me._IČ_DPH, value) = False) Then
                Me.SendPropertyChanging()
                Me._IČ_DPH = value
                Me.SendPropertyChanged("IČ_DPH")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Lets a tracker record a vendor's state before any property is written.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Carries the property name, for binding code that refreshes one field at a time.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared across all vendor instances; its empty name tells listeners only that something is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Raises nothing while no handler is attached; a derived class may override this to change or
    ''' suppress the notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Creates fresh arguments on each call, naming the property whose value was just stored.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub


End Class

End Namespace
