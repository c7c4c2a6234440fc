' Maps each row of dbo.TabSvProvozovatel to an object that a LINQ to SQL DataContext can track and
' save. Every property setter raises PropertyChanging before a real change and PropertyChanged
' after it, so the change tracker and any UI binding learn of the change. Two foreign keys,
' IDHlavicka to TabSvSKarta.ID and CisloOrg to TabCisOrg.CisloOrg, are each paired with an
' EntityRef navigation property. Assigning a navigation property rewrites the matching key and
' moves this object between the parents' TabSvProvozovatels collections. Once a parent is loaded
' or assigned, its raw key can no longer be set directly.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TabSvProvozovatel")>  _
Public Class TabSvProvozovatel
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise,
	''' so that event does not say which property changed.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _CisloOrg As Integer
	
	Private _IDHlavicka As Integer
	
	Private _Autor As String
	
	Private _DatPorizeni As Date
	
	Private _Zmenil As String
	
	Private _DatZmeny As System.Nullable(Of Date)
	
	Private _TabSvSKarta As EntityRef(Of TabSvSKarta)
	
	Private _TabCisOrg As EntityRef(Of TabCisOrg)
	
	''' <summary>
	''' EntityRef is a structure, so these assignments reset each reference to its empty default:
	''' nothing is loaded and HasLoadedOrAssignedValue is False until the reference is loaded or
	''' assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._TabSvSKarta = CType(Nothing,EntityRef(Of TabSvSKarta))
		Me._TabCisOrg = CType(Nothing,EntityRef(Of TabCisOrg))
	End Sub
	
	''' <summary>
	''' The database fills this identity key. AutoSync.OnInsert copies the new value back into _ID
	''' after the row is inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' When the new value equals the old one, the setter raises no events, so the entity is
			' not marked as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloOrg", DbType:="Int NOT NULL")>  _
	Public Property CisloOrg() As Integer
		Get
			Return Me._CisloOrg
		End Get
		Set
			If ((Me._CisloOrg = value)  _
						= false) Then
				' Once TabCisOrg is loaded or assigned, changing the key alone would leave the key
				' and the reference disagreeing, so this throws; change it through the TabCisOrg
				' property instead.
				If Me._TabCisOrg.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CisloOrg = value
				Me.SendPropertyChanged("CisloOrg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDHlavicka", DbType:="Int NOT NULL")>  _
	Public Property IDHlavicka() As Integer
		Get
			Return Me._IDHlavicka
		End Get
		Set
			If ((Me._IDHlavicka = value)  _
						= false) Then
				' The same guard applies here, against the TabSvSKarta reference.
				If Me._TabSvSKarta.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._IDHlavicka = value
				Me.SendPropertyChanged("IDHlavicka")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Autor", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
	Public Property Autor() As String
		Get
			Return Me._Autor
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, and Nothing equals Nothing,
			' so assigning Nothing twice raises nothing.
			If (String.Equals(Me._Autor, value) = false) Then
				Me.SendPropertyChanging
				Me._Autor = value
				Me.SendPropertyChanged("Autor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatPorizeni", DbType:="DateTime NOT NULL")>  _
	Public Property DatPorizeni() As Date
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zmenil", DbType:="NVarChar(128)")>  _
	Public Property Zmenil() As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatZmeny", DbType:="DateTime")>  _
	Public Property DatZmeny() As System.Nullable(Of Date)
		Get
			Return Me._DatZmeny
		End Get
		Set
			' Nullable Equals treats two empty values as equal, and an empty value as unequal to
			' any date.
			If (Me._DatZmeny.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DatZmeny = value
				Me.SendPropertyChanged("DatZmeny")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabSvSKarta_TabSvProvozovatel", Storage:="_TabSvSKarta", ThisKey:="IDHlavicka", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property TabSvSKarta() As TabSvSKarta
		Get
			Return Me._TabSvSKarta.Entity
		End Get
		Set
			Dim previousValue As TabSvSKarta = Me._TabSvSKarta.Entity
			' The second test lets the first assignment go through even when it equals the current
			' entity, such as assigning Nothing to a reference that was never loaded.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._TabSvSKarta.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before Remove. Remove runs the old parent's detach
				' callback, which sets this property to Nothing again, and that nested call then
				' finds nothing to change.
				If (Not (previousValue) Is Nothing) Then
					Me._TabSvSKarta.Entity = Nothing
					previousValue.TabSvProvozovatels.Remove(Me)
				End If
				' The entity is stored before Add. Add runs the new parent's attach callback,
				' which assigns this property again, and that nested call sees the same, already
				' assigned value and returns.
				Me._TabSvSKarta.Entity = value
				If (Not (value) Is Nothing) Then
					value.TabSvProvozovatels.Add(Me)
					Me._IDHlavicka = value.ID
				Else
					' Nothing converted to Integer is 0, so clearing the parent leaves IDHlavicka
					' at 0 in this NOT NULL column.
					Me._IDHlavicka = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("TabSvSKarta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabSvProvozovatel", Storage:="_TabCisOrg", ThisKey:="CisloOrg", OtherKey:="CisloOrg", IsForeignKey:=true)>  _
	Public Property TabCisOrg() As TabCisOrg
		Get
			Return Me._TabCisOrg.Entity
		End Get
		Set
			Dim previousValue As TabCisOrg = Me._TabCisOrg.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._TabCisOrg.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._TabCisOrg.Entity = Nothing
					previousValue.TabSvProvozovatels.Remove(Me)
				End If
				Me._TabCisOrg.Entity = value
				If (Not (value) Is Nothing) Then
					value.TabSvProvozovatels.Add(Me)
					Me._CisloOrg = value.CisloOrg
				Else
					Me._CisloOrg = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("TabCisOrg")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the event's implicit backing field. It is Nothing when no
		' handler is subscribed, and then nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
