''' <summary>
''' Maps one row of the dbo.TabCisOrg table for LINQ to SQL, exposing each column as a property and
''' each related table as an association. Every property setter follows the same order: compare the
''' new value with the current one, raise PropertyChanging, write the backing field, then raise
''' PropertyChanged. This lets a change tracker capture the row before it is modified. Child
''' collections are EntitySets whose attach and detach callbacks set the child's back-reference. The
''' table also refers to itself: NadrizenaOrg is a key into CisloOrg, and the utc reference and the
''' TabCisOrgs set keep that key in step from both sides. Once utc has been loaded or assigned,
''' NadrizenaOrg can no longer be set directly.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TabCisOrg")>
Public Class TabCisOrg
	Implements System.ComponentModel.INotifyPropertyChanged, System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' A single args object with an empty property name is shared by all instances and every
    ''' setter, so PropertyChanging never says which property is about to change. Only
    ''' PropertyChanged carries a name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _CisloOrg As Integer

    ''' <summary>
    ''' This is the raw key into another row's CisloOrg. It is written either through the
    ''' NadrizenaOrg setter or directly by the utc setter, and the utc setter keeps it equal to the
    ''' referenced row's CisloOrg.
    ''' </summary>
    Private _NadrizenaOrg As System.Nullable(Of Integer)

    Private _Nazev As String

    Private _DruhyNazev As String

    Private _Misto As String

    Private _Ulice As String

    Private _OrCislo As String

    Private _PopCislo As String

    Private _PSC As String

    Private _Kontakt As String

    Private _DIC As String

    Private _ICO As String

    Private _Poznamka As String

    Private _Upozorneni As String

    Private _CisloOrgDos As String

    Private _Fakturacni As Boolean

    Private _MU As Boolean

    Private _Prijemce As Boolean

    Private _IDBankSpojeni As System.Nullable(Of Integer)

    Private _IDBankSpojPlatak As System.Nullable(Of Integer)

    Private _PostAddress As String

    Private _DICsk As String

    Private _UliceSCisly As String

    Private _Firma As String

    Private _PostovniAdresa As String

    Private _RezimPenalizace As Byte

    Private _PlatceDPH As Boolean

    Private _Partner As String

    ''' <summary>
    ''' Holds rows of TabSvProvozovatel whose CisloOrg matches this row's CisloOrg. The constructor
    ''' wires it to attach_TabSvProvozovatels and detach_TabSvProvozovatels.
    ''' </summary>
    Private _TabSvProvozovatels As System.Data.Linq.EntitySet(Of TabSvProvozovatel)

    Private _TabSvMajitels As System.Data.Linq.EntitySet(Of TabSvMajitel)

    ''' <summary>
    ''' Holds other TabCisOrg rows whose NadrizenaOrg equals this row's CisloOrg. It is the
    ''' collection side of the same self-association that utc represents from the key side.
    ''' </summary>
    Private _TabCisOrgs As System.Data.Linq.EntitySet(Of TabCisOrg)

    Private _TabKontaktJednanis As System.Data.Linq.EntitySet(Of TabKontaktJednani)

    ''' <summary>
    ''' Holds the TabCisOrg row that NadrizenaOrg points to. HasLoadedOrAssignedValue on this field
    ''' decides whether NadrizenaOrg may still be set directly.
    ''' </summary>
    Private _TabCisOrg As System.Data.Linq.EntityRef(Of TabCisOrg)

    ''' <summary>
    ''' Each EntitySet gets callbacks that run when an entity is added to or removed from it, so
    ''' collection edits also update the child's reference. The EntityRef starts empty, which means
    ''' neither loaded nor assigned.
    ''' </summary>
    Public Sub New()
        Me._TabSvProvozovatels = New System.Data.Linq.EntitySet(Of TabSvProvozovatel)(AddressOf Me.attach_TabSvProvozovatels, AddressOf Me.detach_TabSvProvozovatels)
        Me._TabSvMajitels = New System.Data.Linq.EntitySet(Of TabSvMajitel)(AddressOf Me.attach_TabSvMajitels, AddressOf Me.detach_TabSvMajitels)
        Me._TabCisOrgs = New System.Data.Linq.EntitySet(Of TabCisOrg)(AddressOf Me.attach_TabCisOrgs, AddressOf Me.detach_TabCisOrgs)
        Me._TabKontaktJednanis = New System.Data.Linq.EntitySet(Of TabKontaktJednani)(AddressOf Me.attach_TabKontaktJednanis, AddressOf Me.detach_TabKontaktJednanis)
        Me._TabCisOrg = Nothing
    End Sub

    ''' <summary>
    ''' ID is an identity column filled in by the database, and AutoSync.Always copies the generated
    ''' value back after submits. It is not the primary key, so entity identity rests on CisloOrg
    ''' instead.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Equal assignments return early, so they raise no events and do not mark the row as
            ' changed. PropertyChanging must fire before the field is written so the tracker can
            ' still see the old value.
            If Not ((Me._ID = value)) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the primary key. It is also ThisKey for all four EntitySet associations and the
    ''' OtherKey that other rows' NadrizenaOrg and utc refer to.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloOrg", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property CisloOrg() As Integer
        Get
            Return Me._CisloOrg
        End Get
        Set
            If Not ((Me._CisloOrg = value)) Then
                Me.SendPropertyChanging()
                Me._CisloOrg = value
                Me.SendPropertyChanged("CisloOrg")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NadrizenaOrg", DbType:="Int")>
    Public Property NadrizenaOrg() As System.Nullable(Of Integer)
        Get
            Return Me._NadrizenaOrg
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, and treats Nothing versus 5 or 5
            ' versus 7 as a change.
            If Not Me._NadrizenaOrg.Equals(value) Then
                ' After utc has been loaded or assigned, the key may only change through utc,
                ' which keeps reference and key together. For example, if utc holds a row whose
                ' CisloOrg is 42, then setting NadrizenaOrg to 43 throws instead of leaving the
                ' key and the reference pointing at different rows.
                If Me._TabCisOrg.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._NadrizenaOrg = value
                Me.SendPropertyChanged("NadrizenaOrg")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nazev", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property Nazev() As String
        Get
            Return Me._Nazev
        End Get
        Set
            ' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side. So "abc" to "ABC" counts as a change, and so does Nothing to an empty string.
            ' None of the string setters check the NOT NULL or length limits given in DbType.
            If Not String.Equals(Me._Nazev, value) Then
                Me.SendPropertyChanging()
                Me._Nazev = value
                Me.SendPropertyChanged("Nazev")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DruhyNazev", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property DruhyNazev() As String
        Get
            Return Me._DruhyNazev
        End Get
        Set
            If Not String.Equals(Me._DruhyNazev, value) Then
                Me.SendPropertyChanging()
                Me._DruhyNazev = value
                Me.SendPropertyChanged("DruhyNazev")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Misto", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property Misto() As String
        Get
            Return Me._Misto
        End Get
        Set
            If Not String.Equals(Me._Misto, value) Then
                Me.SendPropertyChanging()
                Me._Misto = value
                Me.SendPropertyChanged("Misto")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ulice", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property Ulice() As String
        Get
            Return Me._Ulice
        End Get
        Set
            If Not String.Equals(Me._Ulice, value) Then
                Me.SendPropertyChanging()
                Me._Ulice = value
                Me.SendPropertyChanged("Ulice")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrCislo", DbType:="NVarChar(15) NOT NULL", CanBeNull:=False)>
    Public Property OrCislo() As String
        Get
            Return Me._OrCislo
        End Get
        Set
            If Not String.Equals(Me._OrCislo, value) Then
                Me.SendPropertyChanging()
                Me._OrCislo = value
                Me.SendPropertyChanged("OrCislo")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PopCislo", DbType:="NVarChar(15) NOT NULL", CanBeNull:=False)>
    Public Property PopCislo() As String
        Get
            Return Me._PopCislo
        End Get
        Set
            If Not String.Equals(Me._PopCislo, value) Then
                Me.SendPropertyChanging()
                Me._PopCislo = value
                Me.SendPropertyChanged("PopCislo")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PSC", DbType:="NVarChar(10)")>
    Public Property PSC() As String
        Get
            Return Me._PSC
        End Get
        Set
            If Not String.Equals(Me._PSC, value) Then
                Me.SendPropertyChanging()
                Me._PSC = value
                Me.SendPropertyChanged("PSC")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kontakt", DbType:="NVarChar(40)")>
    Public Property Kontakt() As String
        Get
            Return Me._Kontakt
        End Get
        Set
            If Not String.Equals(Me._Kontakt, value) Then
                Me.SendPropertyChanging()
                Me._Kontakt = value
                Me.SendPropertyChanged("Kontakt")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DIC", DbType:="NVarChar(15)")>
    Public Property DIC() As String
        Get
            Return Me._DIC
        End Get
        Set
            If Not String.Equals(Me._DIC, value) Then
                Me.SendPropertyChanging()
                Me._DIC = value
                Me.SendPropertyChanged("DIC")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ICO", DbType:="NVarChar(20)")>
    Public Property ICO() As String
        Get
            Return Me._ICO
        End Get
        Set
            If Not String.Equals(Me._ICO, value) Then
                Me.SendPropertyChanging()
                Me._ICO = value
                Me.SendPropertyChanged("ICO")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this NText column out of the optimistic-concurrency comparison on
    ''' update and delete. A concurrent edit to it alone therefore causes no conflict.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Poznamka", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Poznamka() As String
        Get
            Return Me._Poznamka
        End Get
        Set
            If Not String.Equals(Me._Poznamka, value) Then
                Me.SendPropertyChanging()
                Me._Poznamka = value
                Me.SendPropertyChanged("Poznamka")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Upozorneni", DbType:="NVarChar(255)")>
    Public Property Upozorneni() As String
        Get
            Return Me._Upozorneni
        End Get
        Set
            If Not String.Equals(Me._Upozorneni, value) Then
                Me.SendPropertyChanging()
                Me._Upozorneni = value
                Me.SendPropertyChanged("Upozorneni")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CisloOrgDos", DbType:="NVarChar(20) NOT NULL", CanBeNull:=False)>
    Public Property CisloOrgDos() As String
        Get
            Return Me._CisloOrgDos
        End Get
        Set
            If Not String.Equals(Me._CisloOrgDos, value) Then
                Me.SendPropertyChanging()
                Me._CisloOrgDos = value
                Me.SendPropertyChanged("CisloOrgDos")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fakturacni", DbType:="Bit NOT NULL")>
    Public Property Fakturacni() As Boolean
        Get
            Return Me._Fakturacni
        End Get
        Set
            If Not ((Me._Fakturacni = value)) Then
                Me.SendPropertyChanging()
                Me._Fakturacni = value
                Me.SendPropertyChanged("Fakturacni")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MU", DbType:="Bit NOT NULL")>
    Public Property MU() As Boolean
        Get
            Return Me._MU
        End Get
        Set
            If Not ((Me._MU = value)) Then
                Me.SendPropertyChanging()
                Me._MU = value
                Me.SendPropertyChanged("MU")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Prijemce", DbType:="Bit NOT NULL")>
    Public Property Prijemce() As Boolean
        Get
            Return Me._Prijemce
        End Get
        Set
            If Not ((Me._Prijemce = value)) Then
                Me.SendPropertyChanging()
                Me._Prijemce = value
                Me.SendPropertyChanged("Prijemce")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a plain nullable key with no association in this class, so unlike NadrizenaOrg its
    ''' setter has no reference guard and always accepts a new value.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDBankSpojeni", DbType:="Int")>
    Public Property IDBankSpojeni() As System.Nullable(Of Integer)
        Get
            Return Me._IDBankSpojeni
        End Get
        Set
            If Not Me._IDBankSpojeni.Equals(value) Then
                Me.SendPropertyChanging()
                Me._IDBankSpojeni = value
                Me.SendPropertyChanged("IDBankSpojeni")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDBankSpojPlatak", DbType:="Int")>
    Public Property IDBankSpojPlatak() As System.Nullable(Of Integer)
        Get
            Return Me._IDBankSpojPlatak
        End Get
        Set
            If Not Me._IDBankSpojPlatak.Equals(value) Then
                Me.SendPropertyChanging()
                Me._IDBankSpojPlatak = value
                Me.SendPropertyChanged("IDBankSpojPlatak")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostAddress", DbType:="NVarChar(255) NOT NULL", CanBeNull:=False)>
    Public Property PostAddress() As String
        Get
            Return Me._PostAddress
        End Get
        Set
            If Not String.Equals(Me._PostAddress, value) Then
                Me.SendPropertyChanging()
                Me._PostAddress = value
                Me.SendPropertyChanged("PostAddress")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DICsk", DbType:="NVarChar(15)")>
    Public Property DICsk() As String
        Get
            Return Me._DICsk
        End Get
        Set
            If Not String.Equals(Me._DICsk, value) Then
                Me.SendPropertyChanging()
                Me._DICsk = value
                Me.SendPropertyChanged("DICsk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database supplies this value, and AutoSync.Always reads it back after every insert and
    ''' update, so anything assigned here is replaced by the stored value. UpdateCheck.Never keeps
    ''' it out of the concurrency check. Firma and PostovniAdresa below are mapped the same way.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UliceSCisly", AutoSync:=System.Data.Linq.Mapping.AutoSync.Always, DbType:="NVarChar(132) NOT NULL", CanBeNull:=False, IsDbGenerated:=True, UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property UliceSCisly() As String
        Get
            Return Me._UliceSCisly
        End Get
        Set
            If Not String.Equals(Me._UliceSCisly, value) Then
                Me.SendPropertyChanging()
                Me._UliceSCisly = value
                Me.SendPropertyChanged("UliceSCisly")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Firma", AutoSync:=System.Data.Linq.Mapping.AutoSync.Always, DbType:="NVarChar(100)", IsDbGenerated:=True, UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Firma() As String
        Get
            Return Me._Firma
        End Get
        Set
            If Not String.Equals(Me._Firma, value) Then
                Me.SendPropertyChanging()
                Me._Firma = value
                Me.SendPropertyChanged("Firma")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostovniAdresa", AutoSync:=System.Data.Linq.Mapping.AutoSync.Always, DbType:="NVarChar(255)", IsDbGenerated:=True, UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property PostovniAdresa() As String
        Get
            Return Me._PostovniAdresa
        End Get
        Set
            If Not String.Equals(Me._PostovniAdresa, value) Then
                Me.SendPropertyChanging()
                Me._PostovniAdresa = value
                Me.SendPropertyChanged("PostovniAdresa")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This maps to a TinyInt column, and Byte matches its range of 0 to 255.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RezimPenalizace", DbType:="TinyInt NOT NULL")>
    Public Property RezimPenalizace() As Byte
        Get
            Return Me._RezimPenalizace
        End Get
        Set
            If Not ((Me._RezimPenalizace = value)) Then
                Me.SendPropertyChanging()
                Me._RezimPenalizace = value
                Me.SendPropertyChanged("RezimPenalizace")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlatceDPH", DbType:="Bit NOT NULL")>
    Public Property PlatceDPH() As Boolean
        Get
            Return Me._PlatceDPH
        End Get
        Set
            If Not ((Me._PlatceDPH = value)) Then
                Me.SendPropertyChanging()
                Me._PlatceDPH = value
                Me.SendPropertyChanged("PlatceDPH")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Partner", DbType:="NVarChar(3)")>
    Public Property Partner() As String
        Get
            Return Me._Partner
        End Get
        Set
            If Not String.Equals(Me._Partner, value) Then
                Me.SendPropertyChanging()
                Me._Partner = value
                Me.SendPropertyChanged("Partner")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assign replaces the set's contents in place rather than swapping the field, so the attach
    ''' and detach callbacks run for the entries that are added and removed.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabSvProvozovatel", Storage:="_TabSvProvozovatels", ThisKey:="CisloOrg", OtherKey:="CisloOrg")>
    Public Property TabSvProvozovatels() As System.Data.Linq.EntitySet(Of TabSvProvozovatel)
        Get
            Return Me._TabSvProvozovatels
        End Get
        Set
            Me._TabSvProvozovatels.Assign(value)
        End Set
    End Property

    <System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabSvMajitel", Storage:="_TabSvMajitels", ThisKey:="CisloOrg", OtherKey:="CisloOrg")>
    Public Property TabSvMajitels() As System.Data.Linq.EntitySet(Of TabSvMajitel)
        Get
            Return Me._TabSvMajitels
        End Get
        Set
            Me._TabSvMajitels.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This association shares its name with utc, and the two are the two ends of one
    ''' self-relation. Adding a row here runs attach_TabCisOrgs, which sets that row's utc and so
    ''' its NadrizenaOrg to this row's CisloOrg.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabCisOrg", Storage:="_TabCisOrgs", ThisKey:="CisloOrg", OtherKey:="NadrizenaOrg")>
    Public Property TabCisOrgs() As System.Data.Linq.EntitySet(Of TabCisOrg)
        Get
            Return Me._TabCisOrgs
        End Get
        Set
            Me._TabCisOrgs.Assign(value)
        End Set
    End Property

    <System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabKontaktJednani", Storage:="_TabKontaktJednanis", ThisKey:="CisloOrg", OtherKey:="CisloOrg")>
    Public Property TabKontaktJednanis() As System.Data.Linq.EntitySet(Of TabKontaktJednani)
        Get
            Return Me._TabKontaktJednanis
        End Get
        Set
            Me._TabKontaktJednanis.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This is the key-owning end of the self-association: it stores the referenced row and writes
    ''' NadrizenaOrg from it. The setter updates the old row's TabCisOrgs, the new row's TabCisOrgs
    ''' and the key, in that order.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="TabCisOrg_TabCisOrg", Storage:="_TabCisOrg", ThisKey:="NadrizenaOrg", OtherKey:="CisloOrg", IsForeignKey:=True)>
    Public Property utc() As TabCisOrg
        Get
            Return Me._TabCisOrg.Entity
        End Get
        Set
            Dim previousValue As TabCisOrg = Me._TabCisOrg.Entity
            ' The setter also runs when the value is unchanged but the reference has never been
            ' loaded or assigned. An initial assignment of Nothing therefore still marks it as
            ' assigned, which blocks later direct writes to NadrizenaOrg.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._TabCisOrg.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Entity is cleared before Remove because Remove calls detach_TabCisOrgs on the
                ' old row, which sets utc to Nothing again. By then previousValue is Nothing and
                ' the reference counts as assigned, so that nested call exits without doing
                ' anything.
                If (Not (previousValue) Is Nothing) Then
                    Me._TabCisOrg.Entity = Nothing
                    previousValue.TabCisOrgs.Remove(Me)
                End If
                ' The new row is stored before Add for the same reason: Add calls
                ' attach_TabCisOrgs, which sets utc back to this same row, and that nested call
                ' sees an equal, assigned value and returns.
                Me._TabCisOrg.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TabCisOrgs.Add(Me)
                    ' The field is written directly because the NadrizenaOrg setter would throw
                    ' now that the reference is assigned. For example, a row with CisloOrg 42
                    ' makes _NadrizenaOrg equal 42.
                    Me._NadrizenaOrg = value.CisloOrg
                Else
                    ' Clearing the reference also clears the key, leaving this row with no
                    ' referenced TabCisOrg.
                    Me._NadrizenaOrg = Nothing
                End If
                Me.SendPropertyChanged("TabCisOrg")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is called by every setter and every attach and detach callback before any change. It
    ''' raises the event only when a handler is subscribed, checked through the hidden
    ''' PropertyChangingEvent field that Visual Basic creates, and it always passes the shared
    ''' nameless args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is created for each notification so that it carries the changed property's
    ''' name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' This runs when a TabSvProvozovatel is added to this row's set. It raises PropertyChanging on
    ''' this row and then points the child's TabCisOrg at this row, so the child's side follows the
    ''' collection edit.
    ''' </summary>
    Private Sub attach_TabSvProvozovatels(ByVal entity As TabSvProvozovatel)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Me
    End Sub

    ''' <summary>
    ''' This runs when a child is removed from the set. It clears the child's TabCisOrg so the child
    ''' no longer refers to this row.
    ''' </summary>
    Private Sub detach_TabSvProvozovatels(ByVal entity As TabSvProvozovatel)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Nothing
    End Sub

    Private Sub attach_TabSvMajitels(ByVal entity As TabSvMajitel)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Me
    End Sub

    Private Sub detach_TabSvMajitels(ByVal entity As TabSvMajitel)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Nothing
    End Sub

    ''' <summary>
    ''' Setting utc runs the setter above on the other row, which removes that row from its previous
    ''' referenced row's TabCisOrgs and sets its NadrizenaOrg to this row's CisloOrg.
    ''' </summary>
    Private Sub attach_TabCisOrgs(ByVal entity As TabCisOrg)
        Me.SendPropertyChanging()
        entity.utc = Me
    End Sub

    ''' <summary>
    ''' Setting utc to Nothing also sets the removed row's NadrizenaOrg to Nothing.
    ''' </summary>
    Private Sub detach_TabCisOrgs(ByVal entity As TabCisOrg)
        Me.SendPropertyChanging()
        entity.utc = Nothing
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the other attach callbacks: raise PropertyChanging here,
    ''' then point the added TabKontaktJednani at this row.
    ''' </summary>
    Private Sub attach_TabKontaktJednanis(ByVal entity As TabKontaktJednani)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Me
    End Sub

    Private Sub detach_TabKontaktJednanis(ByVal entity As TabKontaktJednani)
        Me.SendPropertyChanging()
        entity.TabCisOrg = Nothing
    End Sub
End Class
