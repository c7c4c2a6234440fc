' Maps rows of the dbo.TabKontaktJednani_EXT table for LINQ to SQL. ID is the primary key, and
' four nullable columns whose database names begin with an underscore are mapped by a bracketed
' Name. Every setter follows the same order: it does nothing when the new value is equal,
' otherwise it raises PropertyChanging, stores the field, then raises PropertyChanged with the
' property name. Storage points each Column at its backing field, so rows loaded by a DataContext
' fill the fields directly without firing these events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.TabKontaktJednani_EXT")>
Public Class TabKontaktJednani_EXT
	Implements INotifyPropertyChanging, INotifyPropertyChanged


#Region " ID Property (Int) "


	Private _ID As Integer

	<Column(Storage:="_ID",
	DbType:="Int NOT NULL",
	IsPrimaryKey:=True)>
	Public Property ID() As Integer
		Get
			Return _ID
		End Get
		Set(ByVal Value As Integer)
			' Raising PropertyChanging before the field changes lets a change tracker record the
			' original value first; assigning an equal ID raises nothing.
			If (_ID <> Value) Then
				Me.SendPropertyChanging()
				_ID = Value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property


#End Region

#Region " _DatumSkutServ Property (DateTime) "


	Private __DatumSkutServ As Date?

	<Column(Storage:="__DatumSkutServ",
	Name:="[_DatumSkutServ]",
	DbType:="DateTime")>
	Public Property _DatumSkutServ() As Date?
		Get
			Return __DatumSkutServ
		End Get
		Set(ByVal Value As Date?)
			' Nullable Equals treats two empty values as equal and an empty value as unequal to
			' any date, so both clearing and setting the date count as changes.
			If (Not __DatumSkutServ.Equals(Value)) Then
				Me.SendPropertyChanging()
				__DatumSkutServ = Value
				Me.SendPropertyChanged("_DatumSkutServ")
			End If
		End Set
	End Property


#End Region

#Region " _TDSvstup Property (String) "


	Private __TDSvstup As String

	<Column(Storage:="__TDSvstup",
	Name:="[_TDSvstup]",
	DbType:="NVarChar(10)")>
	Public Property _TDSvstup() As String
		Get
			Return __TDSvstup
		End Get
		Set(ByVal Value As String)
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so a
			' change only in letter case still counts as a change.
			If (Not String.Equals(__TDSvstup, Value)) Then
				Me.SendPropertyChanging()
				__TDSvstup = Value
				Me.SendPropertyChanged("_TDSvstup")
			End If
		End Set
	End Property


#End Region

#Region " _TDSvystup Property (String) "


	Private __TDSvystup As String

	<Column(Storage:="__TDSvystup",
	Name:="[_TDSvystup]",
	DbType:="NVarChar(10)")>
	Public Property _TDSvystup() As String
		Get
			Return __TDSvystup
		End Get
		Set(ByVal Value As String)
			If (Not String.Equals(__TDSvystup, Value)) Then
				Me.SendPropertyChanging()
				__TDSvystup = Value
				Me.SendPropertyChanged("_TDSvystup")
			End If
		End Set
	End Property


#End Region

#Region " _ServTechnik Property (String) "


	Private __ServTechnik As String

	<Column(Storage:="__ServTechnik",
	Name:="[_ServTechnik]",
	DbType:="NVarChar(30)")>
	Public Property _ServTechnik() As String
		Get
			Return __ServTechnik
		End Get
		Set(ByVal Value As String)
			If (Not String.Equals(__ServTechnik, Value)) Then
				Me.SendPropertyChanging()
				__ServTechnik = Value
				Me.SendPropertyChanged("_ServTechnik")
			End If
		End Set
	End Property


#End Region

#Region " Change-Notification Region "


	Public Event PropertyChanging(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangingEventArgs) Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' One argument instance with an empty property name is reused for every PropertyChanging
	''' event, so handlers cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Protected Overridable Sub SendPropertyChanging()
		If (PropertyChangingEvent IsNot Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Both senders check for subscribers first, so with no handlers attached a setter only stores
	''' the value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (PropertyChangedEvent IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

#End Region

End Class
