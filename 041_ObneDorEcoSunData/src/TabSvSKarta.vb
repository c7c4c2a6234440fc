' Maps each row of dbo.TabSvSKarta to an object that a LINQ to SQL DataContext tracks. Every
' setter raises PropertyChanging and PropertyChanged around a real change. The row is the parent
' side of two one-to-many links: TabSvProvozovatel and TabSvMajitel rows point at its ID through
' their IDHlavicka. Its EntitySets call back into attach and detach methods, which set the child's
' navigation property, so adding a child to a set also updates the child's key. The row is also
' the child of TabNakladovyOkruh through the string key CisloNO.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TabSvSKarta")>  _
Public Class TabSvSKarta
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' This args instance carries an empty property name and is shared by every PropertyChanging
	''' raise.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _CisloNO As String
	
	Private _IdentCislo As String
	
	Private _VyrobniCislo As String
	
	Private _Nazev As String
	
	Private _Poznamka As String
	
	Private _DatumVyroby As System.Nullable(Of Date)
	
	Private _DatumZarukyDo As System.Nullable(Of Date)
	
	Private _IDVyrCislo As System.Nullable(Of Integer)
	
	Private _IDKmenZbozi As System.Nullable(Of Integer)
	
	Private _IDMaj As System.Nullable(Of Integer)
	
	Private _CisloMaj As System.Nullable(Of Integer)
	
	Private _BlokovaniEditoru As System.Nullable(Of Short)
	
	Private _Autor As String
	
	Private _DatPorizeni As Date
	
	Private _Zmenil As String
	
	Private _DatZmeny As System.Nullable(Of Date)
	
	Private _CisloTechnik As System.Nullable(Of Integer)
	
	Private _IDVozidlo As System.Nullable(Of Integer)
	
	''' <summary>
	''' These children match on TabSvProvozovatel.IDHlavicka = ID. The set is created once in the
	''' constructor, with the callbacks wired in.
	''' </summary>
	Private _TabSvProvozovatels As EntitySet(Of TabSvProvozovatel)
	
	Private _TabSvMajitels As EntitySet(Of TabSvMajitel)
	
	''' <summary>
	''' This reference holds the parent matched on CisloNO = TabNakladovyOkruh.Cislo. It starts
	''' empty and unloaded.
	''' </summary>
	Private _TabNakladovyOkruh As EntityRef(Of TabNakladovyOkruh)
	
	Public Sub New()
		MyBase.New
		' Each EntitySet receives this instance's attach and detach methods. Adding to a set or
		' removing from it therefore updates the child's TabSvSKarta reference and IDHlavicka key.
		Me._TabSvProvozovatels = New EntitySet(Of TabSvProvozovatel)(AddressOf Me.attach_TabSvProvozovatels, AddressOf Me.detach_TabSvProvozovatels)
		Me._TabSvMajitels = New EntitySet(Of TabSvMajitel)(AddressOf Me.attach_TabSvMajitels, AddressOf Me.detach_TabSvMajitels)
		Me._TabNakladovyOkruh = CType(Nothing,EntityRef(Of TabNakladovyOkruh))
	End Sub
	
	''' <summary>
	''' The database assigns this identity key, and AutoSync.OnInsert writes it back here after an
	''' insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloNO", DbType:="NVarChar(15)")>  _
	Public Property CisloNO() As String
		Get
			Return Me._CisloNO
		End Get
		Set
			' String.Equals handles Nothing on either side, so assigning the same value, or
			' Nothing twice, does nothing.
			If (String.Equals(Me._CisloNO, value) = false) Then
				' Once TabNakladovyOkruh is loaded or assigned, changing the key directly would
				' break the pairing of key and reference, so this throws
				' ForeignKeyReferenceAlreadyHasValueException.
				If Me._TabNakladovyOkruh.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CisloNO = value
				Me.SendPropertyChanged("CisloNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdentCislo", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)>  _
	Public Property IdentCislo() As String
		Get
			Return Me._IdentCislo
		End Get
		Set
			' This column is NOT NULL with CanBeNull False, yet the setter itself accepts Nothing
			' without checking.
			If (String.Equals(Me._IdentCislo, value) = false) Then
				Me.SendPropertyChanging
				Me._IdentCislo = value
				Me.SendPropertyChanged("IdentCislo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VyrobniCislo", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)>  _
	Public Property VyrobniCislo() As String
		Get
			Return Me._VyrobniCislo
		End Get
		Set
			If (String.Equals(Me._VyrobniCislo, value) = false) Then
				Me.SendPropertyChanging
				Me._VyrobniCislo = value
				Me.SendPropertyChanged("VyrobniCislo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nazev", DbType:="NVarChar(255)")>  _
	Public Property Nazev() As String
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
	''' UpdateCheck.Never leaves this NText column out of the optimistic concurrency comparison when
	''' an update is sent.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Poznamka", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Poznamka() As String
		Get
			Return Me._Poznamka
		End Get
		Set
			If (String.Equals(Me._Poznamka, value) = false) Then
				Me.SendPropertyChanging
				Me._Poznamka = value
				Me.SendPropertyChanged("Poznamka")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatumVyroby", DbType:="DateTime")>  _
	Public Property DatumVyroby() As System.Nullable(Of Date)
		Get
			Return Me._DatumVyroby
		End Get
		Set
			' Nullable Equals treats two empty dates as equal, so clearing an already empty date
			' raises no events.
			If (Me._DatumVyroby.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DatumVyroby = value
				Me.SendPropertyChanged("DatumVyroby")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatumZarukyDo", DbType:="DateTime")>  _
	Public Property DatumZarukyDo() As System.Nullable(Of Date)
		Get
			Return Me._DatumZarukyDo
		End Get
		Set
			If (Me._DatumZarukyDo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DatumZarukyDo = value
				Me.SendPropertyChanged("DatumZarukyDo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDVyrCislo", DbType:="Int")>  _
	Public Property IDVyrCislo() As System.Nullable(Of Integer)
		Get
			Return Me._IDVyrCislo
		End Get
		Set
			If (Me._IDVyrCislo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDVyrCislo = value
				Me.SendPropertyChanged("IDVyrCislo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDKmenZbozi", DbType:="Int")>  _
	Public Property IDKmenZbozi() As System.Nullable(Of Integer)
		Get
			Return Me._IDKmenZbozi
		End Get
		Set
			If (Me._IDKmenZbozi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDKmenZbozi = value
				Me.SendPropertyChanged("IDKmenZbozi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDMaj", DbType:="Int")>  _
	Public Property IDMaj() As System.Nullable(Of Integer)
		Get
			Return Me._IDMaj
		End Get
		Set
			If (Me._IDMaj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDMaj = value
				Me.SendPropertyChanged("IDMaj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloMaj", DbType:="Int")>  _
	Public Property CisloMaj() As System.Nullable(Of Integer)
		Get
			Return Me._CisloMaj
		End Get
		Set
			If (Me._CisloMaj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CisloMaj = value
				Me.SendPropertyChanged("CisloMaj")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SmallInt column maps to a nullable Short, so a database NULL arrives here as an empty
	''' value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BlokovaniEditoru", DbType:="SmallInt")>  _
	Public Property BlokovaniEditoru() As System.Nullable(Of Short)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Autor", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
	Public Property Autor() As String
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
			If (Me._DatZmeny.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DatZmeny = value
				Me.SendPropertyChanged("DatZmeny")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloTechnik", DbType:="Int")>  _
	Public Property CisloTechnik() As System.Nullable(Of Integer)
		Get
			Return Me._CisloTechnik
		End Get
		Set
			If (Me._CisloTechnik.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CisloTechnik = value
				Me.SendPropertyChanged("CisloTechnik")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDVozidlo", DbType:="Int")>  _
	Public Property IDVozidlo() As System.Nullable(Of Integer)
		Get
			Return Me._IDVozidlo
		End Get
		Set
			If (Me._IDVozidlo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IDVozidlo = value
				Me.SendPropertyChanged("IDVozidlo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabSvSKarta_TabSvProvozovatel", Storage:="_TabSvProvozovatels", ThisKey:="ID", OtherKey:="IDHlavicka")>  _
	Public Property TabSvProvozovatels() As EntitySet(Of TabSvProvozovatel)
		Get
			Return Me._TabSvProvozovatels
		End Get
		Set
			' Assign loads the given items into the existing set instead of replacing it, so the
			' attach and detach callbacks stay wired.
			Me._TabSvProvozovatels.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabSvSKarta_TabSvMajitel", Storage:="_TabSvMajitels", ThisKey:="ID", OtherKey:="IDHlavicka")>  _
	Public Property TabSvMajitels() As EntitySet(Of TabSvMajitel)
		Get
			Return Me._TabSvMajitels
		End Get
		Set
			Me._TabSvMajitels.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TabNakladovyOkruh_TabSvSKarta", Storage:="_TabNakladovyOkruh", ThisKey:="CisloNO", OtherKey:="Cislo", IsForeignKey:=true)>  _
	Public Property TabNakladovyOkruh() As TabNakladovyOkruh
		Get
			Return Me._TabNakladovyOkruh.Entity
		End Get
		Set
			Dim previousValue As TabNakladovyOkruh = Me._TabNakladovyOkruh.Entity
			' The second test lets the first assignment through even when it equals the current
			' entity, for example Nothing on a reference that was never loaded.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._TabNakladovyOkruh.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before Remove, so the re-entrant update from the old
				' parent's side finds this property already Nothing and stops.
				If (Not (previousValue) Is Nothing) Then
					Me._TabNakladovyOkruh.Entity = Nothing
					previousValue.TabSvSKartas.Remove(Me)
				End If
				Me._TabNakladovyOkruh.Entity = value
				If (Not (value) Is Nothing) Then
					' The new parent's TabSvSKartas gains this row, and CisloNO copies the
					' parent's Cislo. A parent with Cislo "A1" gives CisloNO "A1".
					value.TabSvSKartas.Add(Me)
					Me._CisloNO = value.Cislo
				Else
					' The key is a string, so clearing the parent sets CisloNO to Nothing, which
					' the nullable NVarChar(15) column allows.
					Me._CisloNO = Nothing
				End If
				Me.SendPropertyChanged("TabNakladovyOkruh")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The event is raised only when a handler is subscribed.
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
	
	''' <summary>
	''' This runs when a TabSvProvozovatel is added to TabSvProvozovatels. This parent raises its
	''' own PropertyChanging, then points the child at itself, and the child's setter copies ID into
	''' its IDHlavicka.
	''' </summary>
	Private Sub attach_TabSvProvozovatels(ByVal entity As TabSvProvozovatel)
		Me.SendPropertyChanging
		entity.TabSvSKarta = Me
	End Sub
	
	''' <summary>
	''' This runs on removal from the set. Setting the child's reference to Nothing resets its
	''' IDHlavicka to 0 in the TabSvProvozovatel setter.
	''' </summary>
	Private Sub detach_TabSvProvozovatels(ByVal entity As TabSvProvozovatel)
		Me.SendPropertyChanging
		entity.TabSvSKarta = Nothing
	End Sub
	
	''' <summary>
	''' TabSvMajitels children get the same handling through their TabSvSKarta property.
	''' </summary>
	Private Sub attach_TabSvMajitels(ByVal entity As TabSvMajitel)
		Me.SendPropertyChanging
		entity.TabSvSKarta = Me
	End Sub
	
	Private Sub detach_TabSvMajitels(ByVal entity As TabSvMajitel)
		Me.SendPropertyChanging
		entity.TabSvSKarta = Nothing
	End Sub
End Class
