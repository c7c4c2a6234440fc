Option Strict On
Option Explicit On

Imports ObneDor.EcoSun.Data
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Global.ObneDor.EcoSun.Data
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="Evvolia_demo")>  _
Partial Public Class DataEvvoliaDataContext
    Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
#Region "Extensibility Method Definitions"
  Partial Private Sub OnCreated()
	End Sub
#End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.Evvolia_demoConnectionString1, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public ReadOnly Property Evvolia_EUR_Dimensions() As System.Data.Linq.Table(Of Evvolia_EUR_Dimension)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Dimension)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Dimension_Values() As System.Data.Linq.Table(Of Evvolia_EUR_Dimension_Value)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Dimension_Value)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Kniha_došlých_faktúrs() As System.Data.Linq.Table(Of Evvolia_EUR_Kniha_došlých_faktúr)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Kniha_došlých_faktúr)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Vendors() As System.Data.Linq.Table(Of Evvolia_EUR_Vendor)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Vendor)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Salesperson_Purchasers() As System.Data.Linq.Table(Of Evvolia_EUR_Salesperson_Purchaser)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Salesperson_Purchaser)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Fixed_Assets() As System.Data.Linq.Table(Of Evvolia_EUR_Fixed_Asset)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Fixed_Asset)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_G_L_Accounts() As System.Data.Linq.Table(Of Evvolia_EUR_G_L_Account)
		Get
			Return Me.GetTable(Of Evvolia_EUR_G_L_Account)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Approval_Entries() As System.Data.Linq.Table(Of Evvolia_EUR_Approval_Entry)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Approval_Entry)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Purch__Rcpt__Lines() As System.Data.Linq.Table(Of Evvolia_EUR_Purch__Rcpt__Line)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Purch__Rcpt__Line)
		End Get
	End Property
	
	Public ReadOnly Property Evvolia_EUR_Approval_Entry_Details() As System.Data.Linq.Table(Of Evvolia_EUR_Approval_Entry_Detail)
		Get
			Return Me.GetTable(Of Evvolia_EUR_Approval_Entry_Detail)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Evvolia_EUR$Dimension")>  _
Partial Public Class Evvolia_EUR_Dimension
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _timestamp As System.Data.Linq.Binary
	
	Private _Code As String
	
	Private _Name As String
	
	Private _Code_Caption As String
	
	Private _Filter_Caption As String
	
	Private _Description As String
	
	Private _Blocked As Byte
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_timestamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property timestamp() As System.Data.Linq.Binary
		Get
			Return Me._timestamp
		End Get
		Set
			If (Object.Equals(Me._timestamp, value) = false) Then
				Me.SendPropertyChanging
				Me._timestamp = value
				Me.SendPropertyChanged("timestamp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="VarChar(20) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Code() As String
		Get
			Return Me._Code
		End Get
		Set
			If (String.Equals(Me._Code, value) = false) Then
				Me.SendPropertyChanging
				Me._Code = value
				Me.SendPropertyChanged("Code")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(30) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Code Caption]", Storage:="_Code_Caption", DbType:="VarChar(30) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Code_Caption() As String
		Get
			Return Me._Code_Caption
		End Get
		Set
			If (String.Equals(Me._Code_Caption, value) = false) Then
				Me.SendPropertyChanging
				Me._Code_Caption = value
				Me.SendPropertyChanged("Code_Caption")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Filter Caption]", Storage:="_Filter_Caption", DbType:="VarChar(30) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Filter_Caption() As String
		Get
			Return Me._Filter_Caption
		End Get
		Set
			If (String.Equals(Me._Filter_Caption, value) = false) Then
				Me.SendPropertyChanging
				Me._Filter_Caption = value
				Me.SendPropertyChanged("Filter_Caption")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="VarChar(50) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Blocked", DbType:="TinyInt NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Blocked() As Byte
		Get
			Return Me._Blocked
		End Get
		Set
			If ((Me._Blocked = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Blocked = value
				Me.SendPropertyChanged("Blocked")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class


End Namespace
