Option Strict Off
Option Explicit On

Imports ObneDor.EcoSun.Data
#Region " Linq to SQL Code "

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class Evvolia_EUR_Fixed_Asset
    Public Sub New()
        MyBase.New()
    End Sub

    Private _No_ As String
    Private _Description As String
    Private _Blocked As Byte

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property No_() As String
        Get
            Return Me._No_
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._No_ = value
                Me.SendPropertyChanged("No_")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="VarChar(30) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Blocked", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Blocked() As Byte
        Get
            Return Me._Blocked
        End Get
        Set(ByVal value As Byte)
            If ((Me._Blocked = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Blocked = value
                Me.SendPropertyChanged("Blocked")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
End Class
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Evvolia_EUR$Fixed Asset]")> _
Public Partial Class Evvolia_EUR_Fixed_Asset
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    Implements Global.System.ComponentModel.INotifyPropertyChanging

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
Partial Public Class Evvolia_EUR_G_L_Account
    Public Sub New()
        MyBase.New()
    End Sub

    Private _No_ As String
    Private _Name As String

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_No_", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property No_() As String
        Get
            Return Me._No_
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._No_ = value
                Me.SendPropertyChanged("No_")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(30) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
End Class
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Evvolia_EUR$G_L Account]")> _
Public Partial Class Evvolia_EUR_G_L_Account
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    Implements Global.System.ComponentModel.INotifyPropertyChanging

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
Partial Public Class Evvolia_EUR_Salesperson_Purchaser
    Public Sub New()
        MyBase.New()
    End Sub

    Private _timestamp As Global.System.Data.Linq.Binary
    Private _Code As String
    Private _Name As String
    Private _E_Mail As String
    Private _Uzavrete As Byte

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property timestamp() As Global.System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set(ByVal value As Global.System.Data.Linq.Binary)
            If (Object.Equals(Me._timestamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="VarChar(10) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Code = value
                Me.SendPropertyChanged("Code")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(50) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[E-Mail]", Storage:="_E_Mail", DbType:="VarChar(80) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property E_Mail() As String
        Get
            Return Me._E_Mail
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._E_Mail, value) = False) Then
                Me.SendPropertyChanging()
                Me._E_Mail = value
                Me.SendPropertyChanged("E_Mail")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uzavrete", DbType:="TinyInt NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Uzavrete() As Byte
        Get
            Return Me._Uzavrete
        End Get
        Set(ByVal value As Byte)
            If ((Me._Uzavrete = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Uzavrete = value
                Me.SendPropertyChanged("Uzavrete")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
End Class
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Evvolia_EUR$Salesperson_Purchaser")> _
Public Partial Class Evvolia_EUR_Salesperson_Purchaser
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    Implements Global.System.ComponentModel.INotifyPropertyChanging

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
Partial Public Class Evvolia_EUR_Approval_Entry

    Public Sub New()
        MyBase.New()
    End Sub

    Private _timestamp As Global.System.Data.Linq.Binary
    Private _Document_No_ As String
    Private _Approval_Date As Date
    Private _Approval_Status As Integer
    Private _Note As String
    Private _Approval_By As String
    Private _Suspend_Payment As Integer
    Private _Suspend_Payment_Request As String
    Private _Suspend_Payment_Date As Date
    Private _Approvers As String

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property timestamp() As Global.System.Data.Linq.Binary
        Get
            Return Me._timestamp
        End Get
        Set(ByVal value As Global.System.Data.Linq.Binary)
            If (Object.Equals(Me._timestamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._timestamp = value
                Me.SendPropertyChanged("timestamp")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Document_No_", Name:="[Document No_]", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Document_No_() As String
        Get
            Return Me._Document_No_
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Document_No_, value) = False) Then
                Me.SendPropertyChanging()
                Me._Document_No_ = value
                Me.SendPropertyChanged("Document_No_")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Approval_Date", Name:="[Approval Date]", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Approval_Date() As Date
        Get
            Return Me._Approval_Date
        End Get
        Set(ByVal value As Date)
            If ((Me._Approval_Date = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Approval_Date = value
                Me.SendPropertyChanged("Approval_Date")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Approval_Status", Name:="[Approval Status]", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Approval_Status() As Integer
        Get
            Return Me._Approval_Status
        End Get
        Set(ByVal value As Integer)
            If ((Me._Approval_Status = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Approval_Status = value
                Me.SendPropertyChanged("Approval_Status")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Note", DbType:="VarChar(100) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Note, value) = False) Then
                Me.SendPropertyChanging()
                Me._Note = value
                Me.SendPropertyChanged("Note")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Approval_By", Name:="[Approval By]", DbType:="VarChar(30) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Approval_By() As String
        Get
            Return Me._Approval_By
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Approval_By, value) = False) Then
                Me.SendPropertyChanging()
                Me._Approval_By = value
                Me.SendPropertyChanged("Approval_By")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Suspend_Payment", Name:="[Suspend Payment]", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Suspend_Payment() As Integer
        Get
            Return Me._Suspend_Payment
        End Get
        Set(ByVal value As Integer)
            If ((Me._Suspend_Payment = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Suspend_Payment = value
                Me.SendPropertyChanged("Suspend_Payment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Suspend_Payment_Request", Name:="[Suspend Payment-Request]", DbType:="VarChar(20) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Suspend_Payment_Request() As String
        Get
            Return Me._Suspend_Payment_Request
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Suspend_Payment_Request, value) = False) Then
                Me.SendPropertyChanging()
                Me._Suspend_Payment_Request = value
                Me.SendPropertyChanged("Suspend_Payment_Request")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Suspend_Payment_Date", Name:="[Suspend Payment-Date]", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Suspend_Payment_Date() As Date
        Get
            Return Me._Suspend_Payment_Date
        End Get
        Set(ByVal value As Date)
            If ((Me._Suspend_Payment_Date = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Suspend_Payment_Date = value
                Me.SendPropertyChanged("Suspend_Payment_Date")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Approvers", DbType:="VarChar(250) NOT NULL", CanBeNull:=False, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Approvers() As String
        Get
            Return Me._Approvers
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Approvers, value) = False) Then
                Me.SendPropertyChanging()
                Me._Approvers = value
                Me.SendPropertyChanged("Approvers")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged


End Class
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Evvolia_EUR$Approval Entry]")> _
Partial Public Class Evvolia_EUR_Approval_Entry
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    Implements Global.System.ComponentModel.INotifyPropertyChanging

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace

#End Region
