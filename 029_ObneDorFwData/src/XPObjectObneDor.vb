' Provides the common base for XPO persistent classes of the application. It tracks property
' changes through LogZmien, stamps creation and modification logins and times, and computes
' per-record save and delete permissions from agenda rights and the semicolon-separated PravaRead,
' PravaWrite and PravaDelete strings. It writes audit log entries after saves and deletes. Saving
' goes through OnSaving, which logs changes and sets stamps before checking rights and may cancel
' the edit. Deleting goes through Delete or OnDeleting, which first cleans or filters references,
' then asks the validator and the delete permission; on refusal they set Nemazat and
' TextNemozemMazat on the shared UnitOfWorkSun, which _DeleteAndCommit uses to roll back.
' AplikacnaLogikaVypnuta, set on the object or its session, skips rules, permission checks and
' rights writing, while stamps and audit writing still run.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base

''' <summary>
''' NonPersistent on this base keeps XPO from creating a table for it, so its persistent members are
''' stored in each derived class's own table.
''' </summary>
<NonPersistent>
Public MustInherit Class XPObjectObneDor
    Inherits XPObjectBase
    Implements IDXDataErrorInfo

#Region "Konštanty"

    ''' <summary>
    ''' Group captions for property categories. Only STR_SledovanieZmien is private; the others are
    ''' available to derived classes.
    ''' </summary>
    Private Const STR_SledovanieZmien As String = "Sledovanie zmien"
    Protected Const STR_Opravnenia As String = "Oprávnenia"
    Protected Const STR_DoplnkovePolia As String = "Doplnkové polia"
    Protected Const STR_Kategorizacia As String = "Kategorizácia"
    Protected Const STR_Schvalovanie As String = "Schvaľovanie"
    Protected Const STR_KontaktneUdaje As String = "Kontaktné údaje"
    Protected Const STR_Zaradenie As String = "Zaradenie"

#End Region

#Region "Dialogy"

    ''' <summary>
    ''' Delegates that code outside the object assigns. This class leaves them Nothing, so any
    ''' caller must test them before invoking.
    ''' </summary>
    Public FuncZobrazVyskakovacieOknoZDat As Action(Of Boolean, String)
    Public FuncZobrazOtazkuZDat As Func(Of String, Boolean)
    Public FuncZobrazCakajZDat As Action(Of Boolean, String)
    Public FuncZobrazProgressbarZDatInit As Action(Of String, Integer)
    Public FuncZobrazProgressbarZDatUpdate As Action(Of String, Integer)
    Public FuncZobrazProgressbarZDatClose As Action

#End Region

    ''' <summary>
    ''' Field initializers run before this body, so ValidaciaStav ends up Žiadny here instead of its
    ''' declared initial value OK.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ValidaciaStav = eValidaciaStav.Žiadny
    End Sub

    ''' <summary>
    ''' Raised by both direct audit writers just before the tAuditLog row is saved, so handlers can
    ''' still change its fields. PredAuditLogZaznam does the same for batch entries built by
    ''' VytvorAuditZaznam.
    ''' </summary>
    Public Event PredAuditLogSave(sender As tAuditLog)
    Public Event PredAuditLogZaznam(zaznam As AuditLogZaznam)

#Region "Premenne"

    ''' <summary>
    ''' Set once the delete checks have run, so OnDeleting and VypniReferenciePredDelete do not
    ''' repeat them. OnDeleting sets it for new records without checking.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public ValidovalDelete As Boolean = False
    <MemberDesignTimeVisibility(False), NonPersistent> Public IsDeleting As Boolean = False
    ''' <summary>
    ''' Filled by VypniReferenciePredDelete with what Uow.NajdiReferencie finds, then pruned by
    ''' UpracAktivneReferencie. It is Nothing when the reference search was skipped.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public AktivneReferencie As List(Of NajdenaReferencia)
    <MemberDesignTimeVisibility(False), NonPersistent> Public Klon As Boolean = False
    ''' <summary>
    ''' Oid text of the source object, set by Kopia. When it is not empty, JeKopia is True, which
    ''' prefixes audit descriptions with "Kópia: " and adds a "Zdroj kópie" change entry.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public KopiaZdroj As String

    <MemberDesignTimeVisibility(False), NonPersistent> Public PocitatZmenyPoShown As Boolean = False
    ''' <summary>
    ''' Together with PodporujeDeleteBezVyhladaniaReferencii, lets VypniReferenciePredDelete skip
    ''' the database reference search.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public NekontrolujReferenciePriDelete As Boolean = False
    ''' <summary>
    ''' Set in OnSaved. From then on, GetPropertyError shows errors only when
    ''' Uow.ZobrazovatValidaciuVGride allows it.
    ''' </summary>
    Private AfterSaved As Boolean = False
    ''' <summary>
    ''' Oids recorded by ClearReferences during _DeleteAndCommit; emptied in its Finally block
    ''' whatever the outcome.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public ZruseneReferencieOid As List(Of Guid)
    <MemberDesignTimeVisibility(False), NonPersistent> Public BolPrepocetZEditFormSave As Boolean = False
    <MemberDesignTimeVisibility(False), NonPersistent> Public IdTlace As Integer
    <MemberDesignTimeVisibility(False), NonPersistent> Public BolaLockingException As Boolean = False
    ''' <summary>
    ''' Set by CollectionChangedHandler when an owned collection changes. Nothing in this class
    ''' resets it, so once it is set, MaZmeny and MaZmenyPoShown stay True for the rest of this
    ''' instance's life.
    ''' </summary>
    Private ZmenaCollection As Boolean = False

#End Region

#Region " Events"

    ''' <summary>
    ''' A VB event can be raised only by its declaring class, so these come from:
    ''' PravidloPreHodnoty, PovolenyDelete and _DeleteAndCommit, the OnSaving refusals, PouzityInde,
    ''' the EditMod setter and CollectionChangedHandler, in that order.
    ''' </summary>
    Public Event PoZmeneHodnotyEditObject(ByVal sender As XPObjectObneDor, ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    Public Event DeleteOznam(ByVal sender As XPObjectObneDor, ByVal PorusenePravidlaStr As String)
    Public Event CommitOznam(ByVal sender As XPObjectObneDor, ByVal PorusenePravidlaStr As String, StavCommit As Boolean)
    Public Event NajdeneReferencie(ByVal sender As XPObjectObneDor, ByVal lReferencie As ICollection)
    Public Event NastavenyEditMod(ByVal sender As XPObjectObneDor)
    Public Event ZmenaZretazenejKolekcie(ByVal sender As Object, ByVal e As XPCollectionChangedEventArgs)

#End Region

    ''' <summary>
    ''' Each derived class supplies the text identifying the record. Audit descriptions and the
    ''' refusal text built in OnDeleting use it.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent, ShowInGrid(InGrid.Hidden)>
    Public MustOverride ReadOnly Property LogString As String

    ''' <summary>
    ''' Overridable hook taking an object and a member; by default it returns the object unchanged.
    ''' </summary>
    Public Overridable Function UplatnitDeleteReferenciu(theObject As Object, member As XPMemberInfo) As Object
        Return theObject
    End Function

    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property JeKopia As Boolean
        Get
            ' KopiaZdroj is set only by Kopia in this class, so only copies made there report
            ' True.
            Return KopiaZdroj.IsNotEmpty
        End Get
    End Property

    ''' <summary>
    ''' False both when the search was skipped (Nothing) and when every found reference was pruned
    ''' away.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public ReadOnly Property MaAktivneReferencie As Boolean
        Get
            If AktivneReferencie Is Nothing Then Return False
            Return AktivneReferencie.Count > 0
        End Get
    End Property

    <MemberDesignTimeVisibility(False), NonPersistent>
    Public ReadOnly Property AktivneReferencieText As String
        Get
            ' Builds one line per remaining reference. The line starts with the class type name,
            ' first passed to AplikaciaData.NazovTabulkyXPClassInfo with eTypSlova.Množné and then
            ' with underscores replaced by spaces. The count follows, then a word form that
            ' Retazce.Sklonovanie picks by count from three resource strings. Example: a class
            ' named Polozka_Dokladu with three hits gives a line starting "Polozka Dokladu: 3 ".
            If MaAktivneReferencie Then
                Dim lText As Text.StringBuilder = New Text.StringBuilder
                For Each iReferencia In AktivneReferencie
                    Dim Nazov = iReferencia.ClassInfo.ClassType.Name
                    AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Množné, iReferencia.ClassInfo, Nazov)
                    Nazov = Nazov.Replace("_", " ")
                    lText.AppendLine(String.Format("{0}: {1} {2}", Nazov, iReferencia.Pocet, Retazce.Sklonovanie(iReferencia.Pocet, My.Resources.záznamov, My.Resources.záznam, My.Resources.záznamy)))
                Next
                Return lText.ToString
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Stays False until PovolDeleteBezVyhladaniaReferencii is called. The property is overridable,
    ''' so a derived class can opt in permanently. It is one of the three conditions for the fast
    ''' path in VypniReferenciePredDelete.
    ''' </summary>
    Private _povolDeleteBezVyhladaniaReferencii As Boolean = False
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Overridable ReadOnly Property PodporujeDeleteBezVyhladaniaReferencii As Boolean
        Get
            Return _povolDeleteBezVyhladaniaReferencii
        End Get
    End Property
    Public Sub PovolDeleteBezVyhladaniaReferencii()
        _povolDeleteBezVyhladaniaReferencii = True
    End Sub

    ''' <summary>
    ''' True while the object waits in a collection's Recyklovane list. While it is set, OnChanged
    ''' skips rules, OnSaving deletes the object, and VymazNerecyklovane deletes it.
    ''' DajRecyklovanyAleboNovy clears it on reuse.
    ''' </summary>
    Private _naRecyklaciu As Boolean = False
    <NonPersistent, MemberDesignTimeVisibility(False)>
    Public Property NaRecyklaciu As Boolean
        Get
            Return _naRecyklaciu
        End Get
        Set(value As Boolean)
            _naRecyklaciu = value
        End Set
    End Property

    ''' <summary>
    ''' Casts the session to UnitOfWorkSun. Every member that uses Uow assumes the object lives in
    ''' such a unit of work; any other session makes the cast throw.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property Uow As UnitOfWorkSun
        Get
            Return CType(MyBase.Session, UnitOfWorkSun)
        End Get
    End Property

    ''' <summary>
    ''' Vracia zoznam skrytých položiek, ktoré bude Explorer preskakovať
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function DataExplorerHiddenFields() As List(Of String)
        ' Returns a fresh list on each call, so callers may change it. The three names are the
        ' rights strings that AktualneOpravnenie reads.
        Dim lZoznam As New List(Of String)
        lZoznam.Add("PravaRead")
        lZoznam.Add("PravaWrite")
        lZoznam.Add("PravaDelete")
        Return lZoznam
    End Function

    ''' <summary>
    ''' Derived classes can override the optimistic-locking read behavior; this base returns
    ''' MergeCollisionIgnore.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Overridable ReadOnly Property LockingReloadTyp As OptimisticLockingReadBehavior
        Get
            Return OptimisticLockingReadBehavior.MergeCollisionIgnore
        End Get
    End Property

    ''' <summary>
    ''' The permission flags are computed lazily. The first read of ZakazanyNovy, ZakazanySave or
    ''' ZakazanyDelete runs MaOpravnenieNaDeleteZapis once, which sets NastavenySaveDelete. In
    ''' AldeRixOffline mode the flag is forced True and written to its backing field, so it stays
    ''' True until MaOpravnenieNaDeleteZapis runs again.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public ReadOnly Property ZakazanyNovy As Boolean
        Get
            If Me.NastavenySaveDelete = False Then
                MaOpravnenieNaDeleteZapis()
            End If
            ' The ?. makes a missing AplikaciaData count as not offline, because If treats a
            ' Nothing result as False.
            If Uow.AplikaciaData?.SpolocneAppData.AldeRixOffline Then
                _zakazanyNovy = True
            End If
            Return _zakazanyNovy
        End Get
    End Property
    Private _zakazanyNovy As Boolean = False

    ''' <summary>
    ''' The setter writes the backing field directly. If NastavenySaveDelete is still False, the
    ''' next read recomputes all flags and overwrites the assigned value.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Property ZakazanySave As Boolean
        Get
            If Me.NastavenySaveDelete = False Then
                MaOpravnenieNaDeleteZapis()
            End If
            If Uow.AplikaciaData?.SpolocneAppData.AldeRixOffline Then
                _zakazanySave = True
            End If
            Return _zakazanySave
        End Get
        Set(ByVal value As Boolean)
            _zakazanySave = value
        End Set
    End Property
    Private _zakazanySave As Boolean = False

    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Property ZakazanyDelete As Boolean
        Get
            If Me.NastavenySaveDelete = False Then
                MaOpravnenieNaDeleteZapis()
            End If
            If Uow.AplikaciaData?.SpolocneAppData.AldeRixOffline Then
                _zakazanyDelete = True
            End If
            Return _zakazanyDelete
        End Get
        Set(ByVal value As Boolean)
            _zakazanyDelete = value
        End Set
    End Property
    Private _zakazanyDelete As Boolean = False

#Region " Premenne Pre Bloby a Subory "

    ''' <summary>
    ''' True once MaOpravnenieNaDeleteZapis has run. Setting it back to False forces a fresh
    ''' computation on the next flag read.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public NastavenySaveDelete As Boolean = False

    ''' <summary>
    ''' When True, MaOpravnenieNaDeleteZapis returns early and leaves all three flags False, meaning
    ''' everything is permitted.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public NechcemOpravneniaDSN As Boolean = False

    ''' <summary>
    ''' Blocks SetLogVytvorenie and the non-forced SetLogZmena, so neither creation nor modification
    ''' stamps are written.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public NotSetLogVytvorenie As Boolean = False

#End Region

    Private _aplikacnaLogikaVypnuta As Boolean = False

    ''' <summary>
    ''' Ak je nastavené na True, tak sa nevykonáva aplikačná logika metód OnSaving, OnDeleting, ...
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Property AplikacnaLogikaVypnuta() As Boolean
        Get
            ' The session flag is ORed in. Setting this property to False cannot re-enable logic
            ' while UnitOfWorkSun.AplikacnaLogikaVypnuta is True.
            Return _aplikacnaLogikaVypnuta OrElse CType(Session, UnitOfWorkSun).AplikacnaLogikaVypnuta
        End Get
        Set(ByVal Value As Boolean)
            _aplikacnaLogikaVypnuta = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, OnSaving skips the ZakazanySave check for existing records.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public KontrolovatReferencie As Boolean = True

#Region "   LogZmien   "

    ''' <summary>
    ''' Created on the first access to LogZmien. MaZmeny reads the field so it does not create the
    ''' change log just to answer.
    ''' </summary>
    <NonPersistent>
    Private _LogZmien As LogXpoProperties = Nothing
    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property LogZmien As LogXpoProperties
        Get
            If _LogZmien Is Nothing Then
                _LogZmien = New LogXpoProperties(Me)
            End If
            Return _LogZmien
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Object-level audit switch. GlobalData.WriteLogGlobal and the session's WriteLog must also be
    ''' True. When it is False, OnSaving also skips VytvorZoznamZmien.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public WriteLog As Boolean = True

    ''' <summary>
    ''' A latched flag: it is set in AfterConstruction, or on the first NovyZaznam read of an
    ''' unsaved object, and never cleared in this class. WriteAuditLog reads it, so an object
    ''' constructed in this instance logs "Novy" on every save, while NovyZaznam reports the live
    ''' state.
    ''' </summary>
    Private _NovyZaznam As Boolean
    ''' <summary>
    ''' NovyZaznam
    ''' Vracia False ak je zaznam nahraty z DB. Pri Novy=True znamena, ze este v pamati nebol Save
    ''' </summary>
    ''' <returns></returns>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public ReadOnly Property NovyZaznam() As Boolean
        Get
            ' The result is recomputed from Session.IsNewObject on each read. An object that is
            ' loading never counts as new.
            If (_NovyZaznam = False) And Session.IsNewObject(Me) And Not Me.IsLoading Then
                _NovyZaznam = True
            End If
            Return (Session.IsNewObject(Me)) And Not (Me.IsLoading)
        End Get
    End Property

    ''' <summary>
    ''' NastavenyEditMod is raised only on a change from False to True. Setting True twice raises it
    ''' once, and setting False never raises it.
    ''' </summary>
    Private _editMod As Boolean
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public Property EditMod As Boolean
        Get
            Return _editMod
        End Get
        Set(value As Boolean)
            Dim bolZmeneny As Boolean = False
            If _editMod <> value Then
                bolZmeneny = value
            End If
            _editMod = value
            If bolZmeneny Then
                RaiseEvent NastavenyEditMod(Me)
            End If
        End Set
    End Property

    ''' <summary>
    ''' MaZmenyPoShown
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    <MemberDesignTimeVisibility(False), NonPersistent> Public ReadOnly Property MaZmenyPoShown() As Boolean
        Get
            ' ZmenyPoShown counts changes made after SaveAfterLoad took its snapshot. A collection
            ' change or the manual flag also counts.
            Dim AMaZmenyPoShown As Boolean
            AMaZmenyPoShown = (ZmenyPoShown > 0) Or (ZmenaCollection) Or (MaZmenyManualne)
            Return AMaZmenyPoShown
        End Get
    End Property

    ''' <summary>
    ''' MaZmeny
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    <MemberDesignTimeVisibility(False), NonPersistent> Public ReadOnly Property MaZmeny() As Boolean
        Get
            ' A new record always reports changes. Logged property changes count only once the
            ' change log exists.
            Dim AMaZmeny As Boolean
            AMaZmeny = (ZmenaCollection) Or (MaZmenyManualne) Or (NovyZaznam)
            If Me._LogZmien IsNot Nothing Then
                AMaZmeny = (LogZmien.ChangedProperties.Count <> 0) Or (AMaZmeny)
            End If
            Return AMaZmeny
        End Get
    End Property

    ''' <summary>
    ''' Set by SetModified and by Kopia. A copy, or an object whose deletion was refused, therefore
    ''' reports MaZmeny even without logged property changes.
    ''' </summary>
    Private _MaZmenyManualne As Boolean = False
    ''' <summary>
    ''' MaZmenyManualne
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    <MemberDesignTimeVisibility(False), NonPersistent> Public Property MaZmenyManualne() As Boolean
        Get
            Return _MaZmenyManualne
        End Get
        Set(ByVal Value As Boolean)
            _MaZmenyManualne = Value
        End Set
    End Property

    Private _Referencie As ICollection
    <MemberDesignTimeVisibility(False), NonPersistent> Public Property Referencie() As ICollection
        Get
            Return _Referencie
        End Get
        Set(ByVal Value As ICollection)
            _Referencie = Value
        End Set
    End Property

    ''' <summary>
    ''' The alias evaluates to 1 for each object. ValidaciaDuplicityStlpca passes "Pocet" as the
    ''' expression to Session.Evaluate over the records that match its criteria.
    ''' </summary>
    <PersistentAlias("1"), ShowInGrid(InGrid.Hidden), GroupField("Systémové polia"), DXDisplayName(GetType(XPObjectObneDor), "FwDataRes", NameOf(Pocet), "Počet")>
    Public ReadOnly Property Pocet As Integer
        Get
            Return CInt(EvaluateAlias("Pocet"))
        End Get
    End Property

#Region "Vlastnik"

    ''' <summary>
    ''' Oid of the owning tUzivatel. It is filled in AfterConstruction, by SetLogZmena when still
    ''' empty, by Kopia and by VynulujVsetkyProperty. JeVlastnik and JeVlastnikAleboSkupina compare
    ''' against it.
    ''' </summary>
    Private _vlastnikZaznamu As Guid
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(VlastnikZaznamu), "Vlastník (Oid)"), Indexed, GroupField("Systémové polia")>
    Public Property VlastnikZaznamu As Guid
        Get
            Return _vlastnikZaznamu
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(VlastnikZaznamu), _vlastnikZaznamu, value)
        End Set
    End Property

    Private _vlastnik As tUzivatel

    <ShowInGrid(InGrid.Hidden), GroupField("Systémové polia"), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(Vlastnik), "Vlastník"), Indexed>
    Public ReadOnly Property Vlastnik As tUzivatel
        Get
            If Uow.AplikaciaData IsNot Nothing Then
                ' AndAlso binds tighter than OrElse. The user is fetched again when nothing is
                ' cached and the key is set, or when the cached Oid no longer matches
                ' VlastnikZaznamu, for example after the owner was reassigned.
                If _vlastnik Is Nothing AndAlso VlastnikZaznamu.IsNotEmpty OrElse (_vlastnik IsNot Nothing AndAlso _vlastnik.Oid <> VlastnikZaznamu) Then
                    _vlastnik = Uow.GetObjectByKey(Of tUzivatel)(VlastnikZaznamu)
                End If
                Return _vlastnik
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region "Logovanie systémových údajov"

    Private _LogVytvorilLogin As String
    ''' <summary>
    ''' Size(20) limits the column to 20 characters. SetLogVytvorenie and SetLogZmena cut the login
    ''' with Left to that length for this reason.
    ''' </summary>
    <GroupField("Systémové polia"), Size(20), Persistent(), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(LogVytvorilLogin), "Log vytvoril")>
    Public Property LogVytvorilLogin As String
        Get
            Return _LogVytvorilLogin
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(LogVytvorilLogin), _LogVytvorilLogin, value)
        End Set
    End Property

    Private _LogDatumVytvorenia As DateTime

    <GroupField("Systémové polia"), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(LogDatumVytvorenia), "Dátum vytvorenia logu"), ShowInGrid(InGrid.Hidden)>
    Public Property LogDatumVytvorenia As Date
        Get
            Return _LogDatumVytvorenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(LogDatumVytvorenia), _LogDatumVytvorenia, value)
        End Set
    End Property

    Private _LogZmenilLogin As String
    <GroupField("Systémové polia"), Size(20), Persistent(), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(LogZmenilLogin), "Log zmenil"), ShowInGrid(InGrid.Hidden)>
    Public Property LogZmenilLogin As String
        Get
            Return _LogZmenilLogin
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(LogZmenilLogin), _LogZmenilLogin, value)
        End Set
    End Property

    Private _LogDatumZmeny As DateTime
    <GroupField("Systémové polia"), DXDisplayName(GetType(XPObjectBase), "FwDataRes", NameOf(LogDatumZmeny), "Dátum zmeny logu"), ShowInGrid(InGrid.Hidden)>
    Public Property LogDatumZmeny As Date
        Get
            Return _LogDatumZmeny
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(LogDatumZmeny), _LogDatumZmeny, value)
        End Set
    End Property

#End Region

    Private Sub SessionDisposed(sender As Object, e As EventArgs)
        Dim pomocna = True
    End Sub

    <NonPersistent, MemberDesignTimeVisibility(False)>
    Public Property ZobrazovatVCollection As Boolean = True

    ''' <summary>
    ''' XPO calls this to create each association collection. The override returns an
    ''' XPCollectionSun whose changes are reported to this object.
    ''' </summary>
    Protected Overrides Function CreateCollection(Of T As Class)(ByVal [property] As XPMemberInfo) As XPCollection(Of T)
        Dim Zoznam As XPCollectionSun(Of T) = New XPCollectionSun(Of T)(Me.Session, Me, [property])
        AddHandler Zoznam.CollectionChanged, AddressOf Me.CollectionChangedHandler
        AddHandler Zoznam.ListChanged, AddressOf Me.ListChangedHandler
        ' On disposal, CollectionDisposedHandler removes all three subscriptions, so the disposed
        ' collection no longer holds delegates pointing at this object.
        AddHandler Zoznam.Disposed, AddressOf Me.CollectionDisposedHandler
        Return Zoznam
    End Function

    ''' <summary>
    ''' Non-generic counterpart of the overload above, wired the same way.
    ''' </summary>
    Protected Overrides Function CreateCollection(ByVal [property] As XPMemberInfo) As XPCollection
        Dim Zoznam As XPCollectionSun = New XPCollectionSun(Me.Session, Me, [property])
        AddHandler Zoznam.CollectionChanged, AddressOf Me.CollectionChangedHandler
        AddHandler Zoznam.ListChanged, AddressOf Me.ListChangedHandler
        AddHandler Zoznam.Disposed, AddressOf Me.CollectionDisposedHandler
        Return Zoznam
    End Function

    Private Sub ListChangedHandler(sender As Object, e As ListChangedEventArgs)
    End Sub

    ''' <summary>
    ''' Ignored while application logic is off. Otherwise it latches ZmenaCollection and forwards
    ''' the event with the collection as sender.
    ''' </summary>
    Private Sub CollectionChangedHandler(sender As Object, e As XPCollectionChangedEventArgs)
        If AplikacnaLogikaVypnuta Then Return
        ZmenaCollection = True
        RaiseEvent ZmenaZretazenejKolekcie(sender, e)
    End Sub
    ''' <summary>
    ''' Public, but it expects sender to be an XPBaseCollection; any other sender fails the cast.
    ''' </summary>
    Public Sub CollectionDisposedHandler(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler CType(sender, XPBaseCollection).CollectionChanged, AddressOf Me.CollectionChangedHandler
        RemoveHandler CType(sender, XPBaseCollection).Disposed, AddressOf Me.CollectionDisposedHandler
        RemoveHandler CType(sender, XPBaseCollection).ListChanged, AddressOf Me.ListChangedHandler
    End Sub

    ''' <summary>
    ''' XPO calls this only for newly created objects. The creator becomes the owner. Org-structure
    ''' rights are written only for iOpravnenia classes, with logic on, user rights loaded and the
    ''' Rennolor flag set.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Owner and rights are set only in a UnitOfWorkSun that has AplikaciaData; in any other
        ' session only the new-record flag below is set.
        If TypeOf Session Is UnitOfWorkSun Then
            Dim session2 As AplikaciaData = CType(Session, UnitOfWorkSun).AplikaciaData
            If session2 IsNot Nothing Then
                If session2.AktualnyUzivatel IsNot Nothing Then
                    ' The owner is recorded even with application logic off, because that check
                    ' comes afterwards.
                    Me.VlastnikZaznamu = session2.AktualnyUzivatel.Oid
                End If
                If Not AplikacnaLogikaVypnuta Then
                    If session2.SpolocneAppData?.PristupovePravaPouzivatela IsNot Nothing Then
                        If GetType(iOpravnenia).IsAssignableFrom(Me.GetType) Then
                            If session2.SpolocneAppData.Rennolor Then
                                ZapisPravaPreOrganStruktu(session2)
                                ZapisPravaPreOrganStruktuNadriad(session2)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Setting the latch here is what makes WriteAuditLog report "Novy" for objects created in
        ' code.
        _NovyZaznam = True
    End Sub

    Protected Overrides Sub OnSaved()
        ' AfterSaved is set before the audit entry is written. The entry is written whether logic
        ' is off or not, and both branches end in the base call.
        AfterSaved = True
        WriteAuditLog()

        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Return
        End If
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' Runs inside XPO's own deletion, so it also covers deletions that do not call Delete in this
    ''' class. If the checks have not run yet, it repeats the reference cleanup and the permission
    ''' check. A refusal does not stop the deletion itself: it appends to Uow.TextNemozemMazat and
    ''' sets Uow.Nemazat, and _DeleteAndCommit then rolls back.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        ' New records skip the checks entirely.
        If NovyZaznam = True Then ValidovalDelete = True
        If ValidovalDelete = True Or AplikacnaLogikaVypnuta Then
            MyBase.OnDeleting()
            Return
        End If
        VypniReferenciePredDelete()

        If PovolenyDelete() = False Then
            SetModified()
            ' Each refusal appends a line break, the class name, ": ", LogString, another line
            ' break and the delete rule texts, so several refused objects build up one combined
            ' message.
            Uow.TextNemozemMazat = String.Format("{0}{1}{2}: {3}{1}{4}", Uow.TextNemozemMazat, vbCrLf, Me.ClassInfo.ClassType.Name, LogString, VratPorusenePravidlaTexty(eDruhPravidla.Delete))
            Uow.Nemazat = True
        End If
        ValidovalDelete = True
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Writes the "Vymaz" entry when all three log switches are on and the session has a
    ''' connection. Unlike the public WriteAuditLog, it does not require IsDeleted to be False,
    ''' which no longer holds at this point.
    ''' </summary>
    Protected Overrides Sub OnDeleted()
        If GlobalData.WriteLogGlobal AndAlso CType(Session, UnitOfWorkSun).WriteLog AndAlso WriteLog AndAlso CType(Session, UnitOfWorkSun).Connection IsNot Nothing Then
            WriteAuditLog("Vymaz")
        End If
        If AplikacnaLogikaVypnuta Then
            MyBase.OnDeleted()
            Return
        End If
        MyBase.OnDeleted()
    End Sub

    ''' <summary>
    ''' Recomputes the three permission flags from scratch. It marks them as computed before any
    ''' early exit, so the early exits leave everything permitted and are not retried on later
    ''' reads.
    ''' </summary>
    Public Overridable Sub MaOpravnenieNaDeleteZapis()
        _zakazanyDelete = False
        _zakazanySave = False
        _zakazanyNovy = False
        Me.NastavenySaveDelete = True

        If NechcemOpravneniaDSN Then
            Return
        End If

        If Uow.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia Then
            Return
        End If

        If Uow.AplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If Uow.AplikaciaData.AktualnyUzivatel.IgnorovatOpravnenie = 1 Then
                Return
            End If
        End If

        Dim lOpravnenieNovy As eOpravnenieAgendaUzivatelPZ = eOpravnenieAgendaUzivatelPZ.Povolené

        ' A forbidden agenda right for new records forbids creating one.
        lOpravnenieNovy = Uow.DajOpravnenieAgendaN(Me, Me.GetType)
        If lOpravnenieNovy = eOpravnenieAgendaUzivatelPZ.Zakázané Then
            _zakazanyNovy = True
        End If

        Dim lZastaveneOpravnenie = AktualneOpravnenie()
        ' Agenda write right. Vlastné allows saving only records the user owns. CelejSkupiny also
        ' allows records of the owner's group or of subordinates (see JeVlastnikAleboSkupina).
        ' Žiadne forbids saving. Any other value leaves saving allowed.
        Dim lOpravneniaAgenda As eOpravnenieAgendaUzivatel = Uow.DajOpravnenieAgenda(Me, Me.GetType, eOpravnenieAgendaCo.zapis, Nothing, Nothing)
        If lOpravneniaAgenda = eOpravnenieAgendaUzivatel.Vlastné Then
            If Me.JeVlastnik Then
                _zakazanySave = False
            Else
                _zakazanySave = True
            End If
        ElseIf lOpravneniaAgenda = eOpravnenieAgendaUzivatel.CelejSkupiny Then
            If Me.JeVlastnikAleboSkupina Then
                _zakazanySave = False
            Else
                _zakazanySave = True
            End If
        ElseIf lOpravneniaAgenda = eOpravnenieAgendaUzivatel.Žiadne Then
            _zakazanySave = True
        End If

        ' Record-level rights override the agenda. When the user or the user's group is listed in
        ' PravaRead, PravaWrite alone decides; otherwise the agenda result stands. Example: agenda
        ' Žiadne, but the record lists the user in both PravaRead and PravaWrite, gives
        ' ZakazanySave False.
        If lZastaveneOpravnenie.PravaRead Then
            If lZastaveneOpravnenie.PravaWrite Then
                _zakazanySave = False
            Else
                _zakazanySave = True
            End If
        Else
        End If

        ' Delete follows the same two steps, using the zmazanie agenda right and then PravaDelete.
        Dim lOpravnenieDelete As eOpravnenieAgendaUzivatel = CType(Session, UnitOfWorkSun).DajOpravnenieAgenda(Me, Me.GetType, eOpravnenieAgendaCo.zmazanie, Nothing, Nothing)
        If lOpravnenieDelete = eOpravnenieAgendaUzivatel.Vlastné Then
            If Me.JeVlastnik Then
                _zakazanyDelete = False
            Else
                _zakazanyDelete = True
            End If
        ElseIf lOpravnenieDelete = eOpravnenieAgendaUzivatel.CelejSkupiny Then
            If Me.JeVlastnikAleboSkupina Then
                _zakazanyDelete = False
            Else
                _zakazanyDelete = True
            End If
        ElseIf lOpravnenieDelete = eOpravnenieAgendaUzivatel.Žiadne Then
            _zakazanyDelete = True
        End If

        If lZastaveneOpravnenie.PravaRead Then
            If lZastaveneOpravnenie.PravaDelete Then
                _zakazanyDelete = False
            Else
                _zakazanyDelete = True
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' An empty owner Guid never matches. Otherwise the current user's Oid is read, so a current
    ''' user must exist whenever the owner is set.
    ''' </summary>
    Private Function JeVlastnik() As Boolean
        If Me.VlastnikZaznamu = Nothing Then
            Return False
        Else
            Return Me.VlastnikZaznamu.Equals(Uow.AplikaciaData.AktualnyUzivatel.Oid)
        End If
    End Function

    ''' <summary>
    ''' True when the user owns the record or shares the owner's group. With
    ''' GlobalData.GlobalPravaOrganStrukt on and access rights loaded, it is also True when the
    ''' owner or the owner's group is among the user's subordinates. test3_PublicZaznamVl is always
    ''' False here.
    ''' </summary>
    Private Function JeVlastnikAleboSkupina() As Boolean
        If Me.VlastnikZaznamu = Nothing Then
            Return False
        Else
            If Me.Vlastnik Is Nothing Then
                Return False
            End If
            Dim auzivatel As tUzivatel = Uow.AplikaciaData.AktualnyUzivatel
            Dim test1_vlastnik As Boolean = Me.Vlastnik.Skupina.Oid.Equals(auzivatel.Skupina.Oid)
            Dim test_podriadeny As Boolean = False
            Dim test3_PublicZaznamVl As Boolean
            If GlobalData.GlobalPravaOrganStrukt Then
                Dim PristupovePrava = Uow.AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela
                If PristupovePrava IsNot Nothing Then
                    Dim lPodriadeny As Boolean = True
                    ' If OkremIDPodriad contains the owner's Id or the owner's group Id, the
                    ' subordinate test is skipped and counts as False.
                    If GlobalData.OkremIDPodriad.IsNotEmpty Then
                        If GlobalData.OkremIDPodriad.Contains(Vlastnik.Id) Or GlobalData.OkremIDPodriad.Contains(Vlastnik.Skupina.Id) Then
                            lPodriadeny = False
                        End If
                    End If
                    If lPodriadeny Then
                        test_podriadeny = PristupovePrava.PodriadeniOid.Where(Function(p) p.Equals(Me.VlastnikZaznamu)).Any()
                        test_podriadeny = test_podriadeny Or PristupovePrava.PodriadeneSkupinyOid.Where(Function(p) p.Equals(Me.Vlastnik.Skupina.Oid)).Any()
                    End If
                End If
            End If
            test3_PublicZaznamVl = False
            Return Me.JeVlastnik Or test1_vlastnik Or test_podriadeny Or test3_PublicZaznamVl
        End If
    End Function

    Protected Overrides Sub OnSaving()
        ' The change list and the creation or modification stamps are handled before the
        ' AplikacnaLogikaVypnuta check, so they are written even with logic off.
        CheckThreadSafety()
        If WriteLog = True Then
            VytvorZoznamZmien()
        End If
        If NovyZaznam Then
            SetLogVytvorenie()
        Else
            SetLogZmena(False)
        End If
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        ' A recycled object that was not reused is deleted as part of this save.
        If NaRecyklaciu Then Delete()
        Dim lPotvrdenie As String = String.Empty
        If NovyZaznam Then
            ' For a new record the creation right is asked directly. A refusal raises CommitOznam
            ' with StavCommit True, cancels the edit and skips the base OnSaving.
            Dim lOpravnenie As eOpravnenieAgendaUzivatelPZ = CType(Session, UnitOfWorkSun).DajOpravnenieAgendaN(Me, Me.GetType)
            If lOpravnenie = eOpravnenieAgendaUzivatelPZ.Zakázané Then
                lPotvrdenie = My.Resources.Nemáte_oprávnenie_zapisovať_no
                RaiseEvent CommitOznam(Me, lPotvrdenie, True)
                Me.CancelEdit()
                Exit Sub
            End If
        Else
            ' Existing records that are not being deleted are checked against ZakazanySave, unless
            ' KontrolovatReferencie is False.
            If Not IsDeleted Then
                If KontrolovatReferencie Then
                    If Me.ZakazanySave Then
                        lPotvrdenie = My.Resources.Nemáte_oprávnenie_meniť_tento_
                        RaiseEvent CommitOznam(Me, lPotvrdenie, True)
                        Me.CancelEdit()
                        Exit Sub
                    End If
                End If
            End If
        End If
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Passes each pending change to LogujZmenu. OnSaving calls this before any stamp is set.
    ''' </summary>
    Private Sub VytvorZoznamZmien()
        For Each zmena In LogZmien.ChangedProperties
            LogZmien.LogujZmenu(zmena)
        Next
    End Sub

    ''' <summary>
    ''' Stamps the current local time and the login, cut to 20 characters. Without a current user
    ''' only the date is set.
    ''' </summary>
    Public Sub SetLogVytvorenie()
        If NotSetLogVytvorenie Then Exit Sub
        LogDatumVytvorenia = Now
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            LogVytvorilLogin = Left(oAplikaciaData.AktualnyUzivatel.LoginMeno, 20)
        End If
    End Sub

    ''' <summary>
    ''' Unless nasilu is True, the stamp is skipped when nothing was logged, or when the only change
    ''' is to oznacx or oznacvx (compared case-insensitively). Example: a save that changed only
    ''' OznacX leaves LogDatumZmeny alone. It also fills a missing owner with the current user.
    ''' </summary>
    Public Sub SetLogZmena(Optional nasilu As Boolean = False)
        If nasilu = False Then
            If NotSetLogVytvorenie Then Exit Sub
            If LogZmien.ChangedProperties.Count = 0 Then Exit Sub
            If LogZmien.ChangedProperties.Count = 1 AndAlso (LogZmien.ChangedProperties(0).PropertyMember.Name.ToLower = "oznacx" Or LogZmien.ChangedProperties(0).PropertyMember.Name.ToLower = "oznacvx") Then
                Exit Sub
            End If
        End If
        LogDatumZmeny = Now
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            LogZmenilLogin = Left(oAplikaciaData.AktualnyUzivatel.LoginMeno, 20)
            If VlastnikZaznamu = Guid.Empty Then
                VlastnikZaznamu = oAplikaciaData.AktualnyUzivatel.Oid
            End If
        End If
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        CheckThreadSafety()
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' Logging and date patching happen only outside loading and when at least one value is not
        ' Nothing, so an assignment from Nothing to Nothing is ignored.
        If IsLoading = False And (oldValue IsNot Nothing Or newValue IsNot Nothing) Then
            If LogZmien IsNot Nothing Then LogZmien.PridajZmenu(propertyName, oldValue, newValue)
            ' zisti ci je v importe
            If Uow.PrebiehaImport = True Or Uow.PrebiehaExport = True Then
                If Uow.SQLEngineType = eSQLEngineType.MSSQL Then
                    ' During import or export on the MSSQL engine type, dates below
                    ' Konstanty.MsSqlMinDate become Nothing. During export on MySQL, dates above
                    ' Konstanty.MySqlMaxDate are clamped to that maximum.
                    PatchMinDatumMsSQL(propertyName, oldValue, newValue)
                End If
            End If
            If Uow.PrebiehaExport Then
                If Uow.SQLEngineType = eSQLEngineType.MySQL Then
                    PatchMaxDatumMySQL(propertyName, oldValue, newValue)
                End If
            End If
        End If
        ' Rules run after the base notification and the change log, and not at all while logic is
        ' off or the object is marked for recycling.
        If AplikacnaLogikaVypnuta Or NaRecyklaciu Then Return
        If IsLoading = False And (oldValue IsNot Nothing Or newValue IsNot Nothing) Then
            PravidloPreHodnoty(propertyName, oldValue, newValue)
        End If
    End Sub

    ''' <summary>
    ''' The replacement value is exactly the maximum, so if the write leads back into OnChanged this
    ''' check no longer fires; EndEdit follows the write.
    ''' </summary>
    Private Sub PatchMaxDatumMySQL(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If newValue IsNot Nothing Then
            If TypeOf (newValue) Is DateTime Then
                If CDate(newValue) > Konstanty.MySqlMaxDate() Then
                    SetMemberValue(propertyName, Konstanty.MySqlMaxDate())
                    EndEdit()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The replacement is Nothing, which this check ignores if the write leads back into OnChanged.
    ''' </summary>
    Private Sub PatchMinDatumMsSQL(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If newValue IsNot Nothing Then
            If TypeOf (newValue) Is DateTime Then
                If CDate(newValue) < Konstanty.MsSqlMinDate() Then
                    SetMemberValue(propertyName, Nothing)
                    EndEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Vracia True, ak hodnoty sú NULL alebo obsahujú rovnaké hodnoty
    ''' </summary>
    ''' <param name="oldValue"></param>
    ''' <param name="newValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function CheckIfSameValues(ByVal oldValue As Object, ByVal newValue As Object) As Boolean
        ' Example: (Nothing, Nothing) gives True, (5, Nothing) gives False, and (5, 5) gives True.
        ' Object.Equals on boxed numbers also needs equal types, so Integer 5 and Long 5 give
        ' False.
        If oldValue Is Nothing AndAlso newValue Is Nothing Then Return True
        If oldValue IsNot Nothing AndAlso newValue IsNot Nothing AndAlso oldValue.Equals(newValue) Then Return True
        Return False
    End Function

    Private Sub XPObjectObneDor_Changed(ByVal sender As Object, ByVal e As DevExpress.Xpo.ObjectChangeEventArgs) Handles MyBase.Changed
        Select Case e.Reason
            Case ObjectChangeReason.PropertyChanged
                Dim nazov As String = e.PropertyName
        End Select
    End Sub

    ''' <summary>
    ''' When a deleted object sets an association to another XPObjectObneDor to Nothing, the base
    ''' setter isn't called and True is returned. The field keeps pointing at the related object, so
    ''' the link stays readable after deletion, as DajSuvisiaceOdstraneneObjekty needs when it
    ''' follows a deleted object's references.
    ''' </summary>
    Protected Function SetPropertyValue(Of T)(ByVal propertyName As String, ByRef propertyValueHolder As T, newValue As T) As Boolean
        If (IsDeleted AndAlso newValue Is Nothing) And propertyValueHolder IsNot Nothing Then
            If TypeOf (propertyValueHolder) Is XPObjectObneDor Then
                If ClassInfo.GetMember(propertyName).IsAssociation Then
                    Return True
                End If
            End If
        End If
        Return MyBase.SetPropertyValue(propertyName, propertyValueHolder, newValue)
    End Function

    ''' <summary>
    ''' Set by OnLoaded and never cleared, so IsReloaded means this instance has gone through
    ''' OnLoaded at least once.
    ''' </summary>
    Private _IsReloaded As Boolean = False
    Public ReadOnly Property IsReloaded As Boolean
        Get
            Return _IsReloaded
        End Get
    End Property

    Protected Overrides Sub OnLoaded()
        CheckThreadSafety()
        MyBase.OnLoaded()
        ' A loaded object that the session still treats as new is opened in edit mode, which
        ' raises NastavenyEditMod.
        If NovyZaznam Then
            EditMod = True
        End If
        _IsReloaded = True
    End Sub

    ''' <summary>
    ''' Calls XPO's Delete directly, without the reference cleanup and permission check done by
    ''' Delete below. OnDeleting still runs inside the base call.
    ''' </summary>
    Public Sub DeleteForce()
        MyBase.Delete()
    End Sub

    Public Overridable Sub Delete()
        ' Disposed or already deleted objects are left alone.
        If IsDisposed Then Return

        If IsDeleted Then Return

        ' A new record only gets its aggregated collection settings lifted and is then deleted.
        If NovyZaznam Then
            VypniAgregovaneKriteria()
            MyBase.Delete()
        Else
            ' ValidovalDelete is set before the permission check, so the OnDeleting reached
            ' through MyBase.Delete does not repeat the work. On refusal the object stays
            ' undeleted, is marked changed, and the unit of work gets Nemazat and the appended
            ' rule texts.
            VypniReferenciePredDelete()
            ValidovalDelete = True
            If PovolenyDelete() = True Then
                MyBase.Delete()
            Else
                SetModified()
                CType(Session, UnitOfWorkSun).Nemazat = True
                CType(Session, UnitOfWorkSun).TextNemozemMazat &= VratPorusenePravidlaTexty(eDruhPravidla.Delete)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing GCRecord, XPO's deferred-deletion marker, makes the object count as not deleted
    ''' again.
    ''' </summary>
    Public Sub UnDelete()
        Me.SetMemberValue("GCRecord", Nothing)
    End Sub

    Public Shared Sub UnDelete(objekty As List(Of XPObjectObneDor))
        ' For Nothing, objekty?.Count > 0 is False, so Nothing and an empty list both do nothing.
        If objekty?.Count > 0 Then
            objekty.ForEach(Sub(x As XPObjectObneDor)
                                x.UnDelete()
                            End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Collects this deleted object together with objects linked to it through associations and
    ''' aggregated properties. It returns an empty list when this object's GCRecord is Nothing,
    ''' which also ends the recursion at children that are not deleted. addToList drops duplicates.
    ''' With ibaOdstranene, only rows that carry a GCRecord are fetched.
    ''' </summary>
    Public Function DajSuvisiaceOdstraneneObjekty(Optional ibaOdstranene As Boolean = False) As List(Of XPObjectObneDor)
        Dim zoznam As List(Of XPObjectObneDor) = New List(Of XPObjectObneDor)
        If Me.GetMemberValue("GCRecord") Is Nothing Then Return zoznam
        Dim pridavany As ICollection

        pridavany = oAplikaciaData.DictionarySun.Classes
        Dim addToList = Sub(o As XPObjectObneDor)
                            If Not zoznam.Contains(o) Then zoznam.Add(o)
                        End Sub
        Dim pridat_vsetko = Sub(list As IEnumerable(Of XPObjectObneDor))
                                For Each item In list
                                    addToList(item)
                                Next
                            End Sub
        addToList(Me)
        Dim tp As Type = Me.GetType
        Dim pp = tp.GetProperties
        Dim propNName As PropertyInfo
        Dim newElementTypeName As String
        Dim newName As String
        For Each pi In pp
            Dim pName = pi.Name
            Dim propCrt As AggregatedAttribute = Nothing
            Dim newPname As String = String.Empty
            Dim propNClass As XPClassInfo = Nothing
            ' For an association property, the opposite end is looked up among the dictionary
            ' classes by ElementTypeName, or by the property type's full name. Within that class
            ' it is the property on a different name that carries the same association name.
            If Attribute.IsDefined(pi, GetType(AssociationAttribute)) Then
                Dim propAggrAtr As AggregatedAttribute = CType(Attribute.GetCustomAttribute(pi, GetType(AggregatedAttribute)), AggregatedAttribute)
                Dim propAssAtr As AssociationAttribute = CType(Attribute.GetCustomAttribute(pi, GetType(AssociationAttribute)), AssociationAttribute)
                Dim Elemenet = propAssAtr.ElementTypeName
                Dim CName = propAssAtr.Name
                Dim ElemenetCls As String = String.Empty
                If Not String.IsNullOrEmpty(Elemenet) Then
                    ElemenetCls = Elemenet
                Else
                    ElemenetCls = pi.PropertyType.ToString
                End If
                For Each itmclsif As XPClassInfo In pridavany
                    If itmclsif.FullName.Equals(ElemenetCls) Then
                        Dim pTyp As Type = itmclsif.ClassType
                        Dim pp2 = pTyp.GetProperties
                        For Each pi2 In pp2
                            If Attribute.IsDefined(pi2, GetType(AssociationAttribute)) AndAlso pName <> pi2.Name Then
                                propNName = pi2
                                propCrt = CType(Attribute.GetCustomAttribute(pi2, GetType(AggregatedAttribute)), AggregatedAttribute)
                                Dim propAss As AssociationAttribute = CType(Attribute.GetCustomAttribute(pi2, GetType(AssociationAttribute)), AssociationAttribute)
                                If propAss.Name = CName Then
                                    propNClass = itmclsif
                                    newElementTypeName = propAss.ElementTypeName
                                    newName = propAss.Name
                                    newPname = pi2.Name
                                    Exit For
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next
                Dim crtBld As Func(Of CriteriaOperator, CriteriaOperator) = Function(doterajsieCriteria)
                                                                                 If ibaOdstranene Then
                                                                                     Return CriteriaOperator.And(doterajsieCriteria, DevExpress.Xpo.PersistentBase.Fields.GCRecord.IsNotNull())
                                                                                 Else
                                                                                     Return doterajsieCriteria
                                                                                 End If
                                                                             End Function
                ' When this end is aggregated, the opposite class's objects whose back reference
                ' equals this Oid are fetched. When the opposite end is aggregated instead, the
                ' object this property points to is fetched by its Oid. GetObjects runs with
                ' selectDeleted and force on, so deleted rows are read from the database.
                If propAggrAtr IsNot Nothing Then
                    Dim crt As CriteriaOperator = CriteriaOperator.Parse($"{newPname}=?", Oid)
                    crt = crtBld.Invoke(crt)
                    Dim list As IEnumerable(Of XPObjectObneDor) = Uow.GetObjects(propNClass, crt, Nothing, 0, True, True).Cast(Of XPObjectObneDor)
                    pridat_vsetko(list)
                ElseIf propCrt IsNot Nothing Then
                    Dim crt As CriteriaOperator = CriteriaOperator.Parse($"{"Oid"}=?", Me.GetMemberValue(pName))
                    crt = crtBld.Invoke(crt)
                    Dim list As IEnumerable(Of XPObjectObneDor) = Uow.GetObjects(propNClass, crt, Nothing, 0, True, True).Cast(Of XPObjectObneDor)
                    pridat_vsetko(list)
                End If
            End If
            ' Aggregated vlastnosti bez asociácie
            If Attribute.IsDefined(pi, GetType(AggregatedAttribute)) Then
                If Not Attribute.IsDefined(pi, GetType(AssociationAttribute)) Then
                    Dim aChldobj = Me.GetMemberValue(pName)
                    If aChldobj IsNot Nothing Then
                        If TypeOf aChldobj Is XPObjectObneDor Then
                            Dim aChld As XPObjectObneDor = CType(aChldobj, XPObjectObneDor)
                            If ibaOdstranene = False OrElse aChld.DajGCRecord IsNot Nothing Then
                                addToList(aChld)
                            End If
                            pridat_vsetko(aChld.DajSuvisiaceOdstraneneObjekty(False))
                        End If
                    End If
                End If
            End If
        Next
        Return zoznam
    End Function

    ''' <summary>
    ''' ValidovalDelete makes this run once per delete attempt. GetSelectDeletedRefs decides whether
    ''' deleted referencing rows count too. The fast path works from class metadata and leaves
    ''' AktivneReferencie Nothing. The full path stores what Uow.NajdiReferencie finds within the
    ''' transaction, lifts the aggregated settings and prunes the list.
    ''' </summary>
    Public Sub VypniReferenciePredDelete()
        If ValidovalDelete Then Return
        Dim lObnovitDeletedRows As Boolean = GetSelectDeletedRefs()
        If NekontrolujReferenciePriDelete AndAlso PodporujeDeleteBezVyhladaniaReferencii AndAlso lObnovitDeletedRows = False Then
            VypniAgregovaneKriteria()
            VycistiReferenciePodlaMetadat()
            AktivneReferencie = Nothing
            Return
        End If

        Dim spracovanie As New ProcessReferenceHandler(AddressOf ClearReferences)
        AktivneReferencie = Uow.NajdiReferencie(Me, PersistentCriteriaEvaluationBehavior.InTransaction, lObnovitDeletedRows)
        VypniAgregovaneKriteria()
        UpracAktivneReferencie()
    End Sub

    ''' <summary>
    ''' Clears association members of this object that point to classes listed by
    ''' Uow.ReferencieNaTriedu. For each listed cleaning entry that Uow.PouzitReferujucuTriedu
    ''' accepts, it nulls the member in all rows of that class that point here.
    ''' </summary>
    Private Sub VycistiReferenciePodlaMetadat()
        Dim ReferencieTriedy = Uow.ReferencieNaTriedu(Me.ClassInfo)
        For Each member As XPMemberInfo In ClassInfo.ObjectProperties
            If member.IsAssociation AndAlso ReferencieTriedy.ReferujeTrieda(member.MemberType) Then
                VynulujReferenciu(member)
            End If
        Next
        For Each itm In ReferencieTriedy.Cistiace
            If Uow.PouzitReferujucuTriedu(itm.MappingClass) Then
                ClearReferenceCezCollection(itm.MappingClass.ClassType, itm.Clen.Name)
            End If
        Next
    End Sub

    ''' <summary>
    ''' True only when a DeferredDeletion attribute is found on the class, or on its persistent base
    ''' class, and is disabled. With no attribute, atribut?.Enabled is Nothing, Not Nothing stays
    ''' Nothing, and If treats that as False.
    ''' </summary>
    Private Function GetSelectDeletedRefs() As Boolean
        Dim vysledok As Boolean = False
        Dim atribut As DeferredDeletionAttribute = CType(ClassInfo.FindAttributeInfo(GetType(DeferredDeletionAttribute)), DeferredDeletionAttribute)
        If atribut Is Nothing Then atribut = CType(ClassInfo.PersistentBaseClass?.FindAttributeInfo(GetType(DeferredDeletionAttribute)), DeferredDeletionAttribute)
        If Not atribut?.Enabled Then vysledok = True
        Return vysledok
    End Function

    ''' <summary>
    ''' Decides which found references need not block the delete and removes them from
    ''' AktivneReferencie.
    ''' </summary>
    Private Sub UpracAktivneReferencie()
        Dim Vyluc = True
        Dim NeVyluc = False
        If MaAktivneReferencie Then
            Dim ALL As List(Of Integer) = New List(Of Integer)
            For Each iRef In AktivneReferencie
                For Each item As XPMemberInfo In ClassInfo.AssociationListProperties
                    ' A reference that comes through an aggregated collection of this class goes
                    ' to UpracAktivneReferencieVylucAggregated, which marks it for removal by
                    ' default.
                    If item.IsAggregated Then
                        If iRef.Polia.Split(";"c).FirstOrDefault(Function(x) x = item.GetAssociatedMember.Name) IsNot Nothing Then
                            UpracAktivneReferencieVylucAggregated(iRef)
                        End If
                    End If
                Next
                ' A reference from a class that this object itself points to through an
                ' association is dropped, and VynulujReferenciu clears that object's pointer back
                ' here.
                For Each item As XPMemberInfo In ClassInfo.ObjectProperties
                    If item.IsAssociation Then
                        If iRef.ClassInfo.ClassType Is item.MemberType Then
                            iRef.ToRemove = True
                            VynulujReferenciu(item)
                        End If
                    End If
                Next
                ' Fields marked ClearReference on the referencing class are set to Nothing in all
                ' its rows pointing here, and the reference is dropped.
                For Each item As XPMemberInfo In iRef.ClassInfo.PersistentProperties
                    If iRef.Polia.Split(";"c).FirstOrDefault(Function(x) x = item.Name) IsNot Nothing Then
                        If item.HasAttribute(GetType(ClearReferenceAttribute)) Then
                            iRef.ToRemove = True
                            ClearReferenceCezCollection(iRef.ClassInfo.ClassType, item.Name)
                        End If
                    End If
                Next
                ' For any other reference, each listed field sets ToRemove in turn: True for
                ' association or aggregated members, False otherwise, so the last field in Polia
                ' decides. Example: Polia "Doklad;Poznamka" with a plain Poznamka ends with False,
                ' and the reference stays.
                If iRef.ToRemove = False Then
                    For Each itm In iRef.Polia.Split(";"c)
                        Dim mInfo = iRef.ClassInfo.GetPersistentMember(itm)
                        Dim vylucit = True
                        If mInfo.IsAssociation Or mInfo.IsAggregated Then
                            vylucit = vylucit And Vyluc
                        Else
                            vylucit = vylucit And NeVyluc
                        End If
                        iRef.ToRemove = vylucit
                    Next
                End If
            Next
            AktivneReferencie.RemoveAll(Function(x) x.ToRemove = True)
        End If
    End Sub

    ''' <summary>
    ''' Ak sa v asociácii vyskytne agregovaná kolekcia, je možné v UpracAktivneReferencie
    ''' rozhodnúť, akým spôsobom má byť naložené s referenciou v uvedenej kolekcii.
    ''' Defaultne sa odstránia.
    ''' </summary>
    ''' <param name="r"></param>
    Public Overridable Sub UpracAktivneReferencieVylucAggregated(r As NajdenaReferencia)
        r.ToRemove = True
    End Sub

    ''' <summary>
    ''' Loads every row of pTyp whose pField equals this Oid into the current unit of work and sets
    ''' pField to Nothing there. The change is stored when that unit of work is committed.
    ''' </summary>
    Private Sub ClearReferenceCezCollection(ByVal pTyp As System.Type, ByVal pField As String)
        Dim Kolekcia = New XPCollectionSun(Uow, pTyp, CriteriaOperator.Parse($"{pField} = ?", Me.GetMemberValue("Oid")))
        For Each itm As XPObjectObneDor In Kolekcia
            itm.SetMemberValue(pField, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Vynuluje správnu stranu asociácie 1:N,
    ''' tj. vynuluje popri Zaznam.Pohyb = Nothing aj Pohyb.Zaznam = Nothing
    ''' </summary>
    ''' <param name="mi"></param>
    ''' <remarks></remarks>
    Private Sub VynulujReferenciu(ByVal mi As XPMemberInfo)
        ' On the other object, only members typed exactly as this object's runtime type are
        ' checked, and a member is cleared only if it currently points at this instance.
        Dim mValue As Object = GetMemberValue(mi.Name)
        If mValue IsNot Nothing Then
            If TypeOf (mValue) Is XPObjectObneDor Then
                For Each minf As XPMemberInfo In (CType(mValue, XPObjectObneDor)).ClassInfo.ObjectProperties
                    If minf.MemberType Is Me.GetType Then
                        If CType(mValue, XPObjectObneDor).GetMemberValue(minf.Name) Is Me Then
                            CType(mValue, XPObjectObneDor).SetMemberValue(minf.Name, Nothing)
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each aggregated collection member must hold an IXpoCollectionSun, since it is cast without a
    ''' check. Before deletion, iNoSecurity is set and iCriteria is cleared on each of them.
    ''' </summary>
    Public Overridable Sub VypniAgregovaneKriteria()
        For Each assnmembetInfo As ReflectionPropertyInfo In ClassInfo.AssociationListProperties
            If assnmembetInfo.IsAggregated Then
                CType(GetMemberValue(assnmembetInfo.Name), IXpoCollectionSun).iNoSecurity = True
                CType(GetMemberValue(assnmembetInfo.Name), IXpoCollectionSun).iCriteria = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' Zaznamená objekty, ktorých referencie sa pri mazaní rušia.
    ''' </summary>
    ''' <param name="theObject"></param>
    ''' <param name="member"></param>
    ''' <returns></returns>
    Public Overridable Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        ' Used as the ProcessReferences callback in _DeleteAndCommit. It only records the
        ' referencing object's Oid, leaves the member unchanged and returns the object as given.
        Dim so As XPObjectObneDor = CType(theObject, XPObjectObneDor)
        If so.GetMemberValue(member.Name) Is Nothing Then
            NastavZruseneReferencie(so)
        Else
            If so.ClassInfo.GetPersistentMember(member.Name).IsAssociation Then
                NastavZruseneReferencie(so)
            End If
        End If
        Return theObject
    End Function

    Private Sub NastavZruseneReferencie(ByVal lTheObject As XPObjectObneDor)
        If ZruseneReferencieOid Is Nothing Then
            ZruseneReferencieOid = New List(Of Guid)
        End If
        ' Keeps the list free of duplicates when several members of the same object are reported.
        If Not ZruseneReferencieOid.Contains(lTheObject.Oid) Then
            ZruseneReferencieOid.Add(lTheObject.Oid)
        End If
    End Sub

    Public Function PouzityInde() As Boolean
        ' Uses Session.CollectReferencingObjects and raises NajdeneReferencie with the found
        ' collection before returning True.
        Dim referencie As ICollection = Session.CollectReferencingObjects(Me)
        If referencie.Count > 0 Then
            RaiseEvent NajdeneReferencie(Me, referencie)
            Return True
        End If
        Return False
    End Function

    Public Function PovolenyDelete() As Boolean
        ' A default ValidatorBase is created when none is set, so DeleteValidacia always decides
        ' first. Only after it passes is ZakazanyDelete consulted, and reading it may compute the
        ' permission flags.
        If Validator Is Nothing Then Validator = New ValidatorBase
        Dim lValidovatDelete As Boolean = Validator.DeleteValidacia(Me)
        If lValidovatDelete Then lValidovatDelete = CBool(IIf(ZakazanyDelete, False, True))
        If lValidovatDelete = False Then
            RaiseEvent DeleteOznam(Me, VratPorusenePravidlaTexty(eDruhPravidla.Delete))
        End If
        Return lValidovatDelete
    End Function

    Public Overridable Function _DeleteAndCommit(NoCommit As Boolean) As Boolean
        ' Order matters: ProcessReferences records referencing Oids before Delete runs the checks
        ' that may set Nemazat.
        Session.ProcessReferences(Me, AddressOf ClearReferences)
        Delete()
        Try
            Dim SessionSun As UnitOfWorkSun = CType(Session, UnitOfWorkSun)
            ' On refusal the session transaction is rolled back and DeleteOznam receives the
            ' collected text. Otherwise changes are committed unless NoCommit is set. Exceptions
            ' from rollback or commit are caught without rethrowing.
            If SessionSun.Nemazat = True Then
                Session.RollbackTransaction()
                RaiseEvent DeleteOznam(Me, SessionSun.TextNemozemMazat)
            Else
                If NoCommit = False Then
                    SessionSun.CommitChanges()
                End If
            End If
        Catch ex As System.Exception
        Finally
            If ZruseneReferencieOid IsNot Nothing Then ZruseneReferencieOid.Clear()
        End Try

        ' True on every path, so a refused or failed delete is visible only through DeleteOznam or
        ' the session state.
        Return True
    End Function

    Public Event ChybaCommitu(sender As XPObjectObneDor, exceptions As Exception, Sprava As String)

    ''' <summary>
    ''' A key constraint violation raises ChybaCommitu with a resource message and returns False. A
    ''' LockingException is absorbed and returns True. ExceptionValidaciaCommit is rethrown, and
    ''' other exceptions propagate.
    ''' </summary>
    Public Function SaveAndCommit() As Boolean
        Dim result As Boolean = True
        Dim SessionSun As UnitOfWorkSun = CType(Session, UnitOfWorkSun)
        Try
            SessionSun.CommitChanges()
        Catch ex As ConstraintViolationException
            RaiseEvent ChybaCommitu(Me, ex, My.Resources.Duplicitná_hodnota_kľúčových_d)
            result = False
        Catch ex As LockingException
            result = True
        Catch ex As ExceptionValidaciaCommit
            result = False
            Throw
        End Try

        Return result
    End Function

    Public Overridable Sub Prepocet()
    End Sub

#Region "Reload"

    ''' <summary>
    ''' Reloads without forcing aggregates; referenced objects are still reloaded by ReloadInternal.
    ''' </summary>
    Public Sub DeepReloadBezKolekcii()
        ReloadInternal(False)
    End Sub
    Public Sub DeepReload(Optional wait As Boolean = False)
        ' With wait True, the calling thread sleeps in 500 ms steps until the object is neither
        ' saving nor loading, with no upper limit.
        If wait Then
            While IsSaving Or IsLoading
                Threading.Thread.Sleep(500)
            End While
        End If
        ReloadInternal(True)
    End Sub

    Private Sub ReloadInternal(Aggregates As Boolean)
        With Me
            With CType(.Session, UnitOfWorkSun)
                If Aggregates Then
                    ' GlobalData.ForceAggregatesReload is passed as the second Reload argument
                    ' only on the aggregate path.
                    .Reload(Me, GlobalData.ForceAggregatesReload)
                Else
                    .Reload(Me)
                End If
                ' The cast requires PersistentProperties to be a List(Of XPMemberInfo) at runtime.
                Dim props As List(Of XPMemberInfo) = CType(Me.ClassInfo.PersistentProperties, List(Of XPMemberInfo))
                For Each p In props
                    ' And binds tighter than Or. A member is reloaded when it is a plain reference
                    ' to an XPObjectObneDor subclass, or whenever its name contains "Parametre".
                    If p.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) And p.IsAssociation = False And
                        p.IsAssociationList = False And p.IsManyToMany = False And p.IsManyToManyAlias = False Or
                        p.Name.Contains("Parametre") Then
                        Dim value As Object = Me.GetMemberValue(p.Name)
                        If value IsNot Nothing Then
                            ' Each selected referenced object is reloaded one level deep; its own
                            ' references are not followed.
                            .Reload(value)
                        End If
                        value = Nothing
                    End If
                Next
                props = Nothing
            End With
        End With
    End Sub
#End Region

    Public Sub ReloadFromDB()
        ' Reads the stored row in a fresh unit of work of the configured TypUow type and copies it
        ' into this object with application logic off. When the row is not found, nothing is
        ' copied.
        Using sessionN As UnitOfWorkSun = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, oAplikaciaData), UnitOfWorkSun)
            AplikacnaLogikaVypnuta = True
            Dim TruObj As XPObjectObneDor = sessionN.GetObjectByOid(Of XPObjectObneDor)(Me)
            If TruObj Is Nothing Then
                AplikacnaLogikaVypnuta = False
                Exit Sub
            End If
            Dim TruClassInfo As XPClassInfo = sessionN.GetClassInfo(Me)

            For Each truxpoMemberInfo As XPMemberInfo In TruClassInfo.PersistentProperties
                ' Key members and XPO service fields are skipped, so the identity and the service
                ' columns of this instance stay as they are.
                If TypeOf truxpoMemberInfo Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse truxpoMemberInfo.IsKey Then
                    Continue For
                End If

                Dim truValue As Object
                If truxpoMemberInfo.ReferenceType IsNot Nothing Then
                    ' A reference read in the other unit of work is translated by Oid into the
                    ' matching object of this object's own session.
                    truValue = CType(Session, UnitOfWorkSun).GetObjectByOid(Of XPObjectObneDor)(CType(truxpoMemberInfo.GetValue(TruObj), XPObjectObneDor))
                Else
                    truValue = truxpoMemberInfo.GetValue(TruObj)
                End If
                truxpoMemberInfo.SetValue(Me, truValue)
            Next
            AplikacnaLogikaVypnuta = False
        End Using
    End Sub

#Region "Commit"

    ''' <summary>
    ''' Zistí, či je verzia objektu iná ako verzia v databáze
    ''' </summary>
    ''' <returns>Vracia True, ak je verzia DB vyššia ako verzia XPO objektu.
    ''' Pri FromCommit vracia True aj pri rovnakej verzii</returns>
    ''' <remarks></remarks>
    Public Function IsLocked(Optional FromCommit As Boolean = False) As Boolean
        ' Reads only the optimistic lock column for this key through an XPView and compares it
        ' with the value in memory. The row must exist, since the first view row is read directly.
        Dim view As XPView
        view = New XPView(Session, Me.GetType)
        view.Properties.Add(New ViewProperty(Me.ClassInfo.OptimisticLockFieldName, SortDirection.None, New OperandProperty(Me.ClassInfo.OptimisticLockFieldName), False, True))
        view.Criteria = New BinaryOperator(Me.ClassInfo.KeyProperty.Name, Me.ClassInfo.KeyProperty.GetValue(Me))

        Dim DbVersion As Integer = CInt(view.Item(0)(Me.ClassInfo.OptimisticLockFieldName))
        Dim LocalVersion As Integer = CInt(Me.ClassInfo.OptimisticLockField.GetValue(Me))
        ' Example: database version 5 and local version 4 give True; 5 and 5 give False, or True
        ' when FromCommit is set.
        If FromCommit Then
            Return DbVersion >= LocalVersion
        Else
            Return DbVersion > LocalVersion
        End If
    End Function

#End Region

    Public Function NazovTabulky(TypSlova As eTypSlova) As String
        Dim ret As String = oAplikaciaData.NazovTabulky(Uow, Me.GetType, TypSlova)
        Return ret
    End Function

#Region "Validacia Parametre"

    ''' <summary>
    ''' Returns a new dictionary holding only Critical violations; it is empty when PorusenePravidla
    ''' is Nothing.
    ''' </summary>
    Public Function PoruseneKritickePravidla() As Dictionary(Of String, ValidacnePravidlo)
        Dim zoznam As New Dictionary(Of String, ValidacnePravidlo)
        If PorusenePravidla Is Nothing = False Then
            For Each pravidlo In PorusenePravidla
                If pravidlo.Value.TypChyby = ErrorType.Critical Then zoznam.Add(pravidlo.Key, pravidlo.Value)
            Next
        End If
        Return zoznam
    End Function

    ''' <summary>
    ''' Same as above, but also filtered by rule kind with And, so both conditions must hold.
    ''' </summary>
    Public Function PoruseneKritickePravidla(DruhPravidla As eDruhPravidla) As Dictionary(Of String, ValidacnePravidlo)
        Dim zoznam As New Dictionary(Of String, ValidacnePravidlo)
        If PorusenePravidla Is Nothing = False Then
            For Each pravidlo In PorusenePravidla
                If pravidlo.Value.Druh = DruhPravidla And pravidlo.Value.TypChyby = ErrorType.Critical Then zoznam.Add(pravidlo.Key, pravidlo.Value)
            Next
        End If
        Return zoznam
    End Function

#End Region

#Region "Validácia"

    ''' <summary>
    ''' Validator is assigned by InitValidator or created on demand by PovolenyDelete.
    ''' PorusenePravidla is only read in this class.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent> Public Validator As ValidatorBase
    <MemberDesignTimeVisibility(False), NonPersistent> Public PorusenePravidla As Dictionary(Of String, ValidacnePravidlo)
    <MemberDesignTimeVisibility(False), NonPersistent> Public ValidacnaSprava As String = String.Empty
    <MemberDesignTimeVisibility(False), NonPersistent> Public DeletedSprava As String = String.Empty
    <MemberDesignTimeVisibility(False), NonPersistent> Public CommitSprava As String = String.Empty
    <MemberDesignTimeVisibility(False), NonPersistent> Public ValidaciaStav As eValidaciaStav = eValidaciaStav.OK

    ''' <summary>
    ''' When True, GetPropertyError returns at once for every property.
    ''' </summary>
    <NonPersistent, MemberDesignTimeVisibility(False)>
    Public NerobGetPropertyError As Boolean = False

    Public Sub InitValidator(ByRef ObjektValidator As ValidatorBase)
        ' Ignored while logic is off. Otherwise the state is marked as having errors until
        ' Validacia says otherwise.
        If AplikacnaLogikaVypnuta Then Exit Sub
        ValidaciaStav = eValidaciaStav.Chyby
        Validator = ObjektValidator
        InitValidatorNovyZaznam()
    End Sub

    Private Sub InitValidatorNovyZaznam()
        If NovyZaznam Then
            ValidaciaStav = eValidaciaStav.Chyby
            ' For new records, all rules are initialized only when Validator.NovyZaznam returns
            ' True.
            If Validator.NovyZaznam(Me) Then
                Validator.InicializujVsetky(Me)
            End If
        End If
    End Sub

    Public Overridable Sub PravidloPreHodnoty(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' PoZmeneHodnotyEditObject is raised on every call, before and regardless of any
        ' validator.
        RaiseEvent PoZmeneHodnotyEditObject(Me, propertyName, oldValue, newValue)
        If Validator IsNot Nothing Then
            If Validator.Pravidla.Count = 0 Then Exit Sub
            ' The rule is looked up by the exact property name. When one is found, it receives the
            ' old and new values, and EndEdit follows.
            Dim iPravidlo As ValidacnePravidlo = Validator.Pravidlo(propertyName)
            If iPravidlo IsNot Nothing Then
                iPravidlo.PriradHodnoty(Me, oldValue, newValue)
                EndEdit()
            End If
        End If
    End Sub

    Public Overridable Function Validacia() As Boolean
        ' Without a validator the object counts as valid and ValidaciaStav is left unchanged.
        ' Otherwise only Validačné rules are checked, and on failure their messages fill
        ' ValidacnaSprava.
        ValidacnaSprava = String.Empty
        Dim ValidaciaJeOK As Boolean = True
        If Validator IsNot Nothing Then
            ValidaciaJeOK = Validator.ValidujVsetky(Me, eDruhPravidla.Validačné)
            If ValidaciaJeOK = False Then
                ValidaciaStav = eValidaciaStav.Chyby
            Else
                ValidaciaStav = eValidaciaStav.OK
            End If
            If ValidaciaJeOK = False Then
                ValidacnaSprava = VratPorusenePravidlaTexty(eDruhPravidla.Validačné)
            End If
        End If
        Return ValidaciaJeOK
    End Function

    ''' <summary>
    ''' Each message ends with a CRLF, so the result has a trailing line break; it is empty when no
    ''' critical rule is violated.
    ''' </summary>
    Public Function VratPorusenePravidlaKritickeTexty() As String
        Dim ret As String = String.Empty
        Dim kritickePravidla = PoruseneKritickePravidla()
        If kritickePravidla IsNot Nothing Then
            If kritickePravidla.Count > 0 Then
                For Each pravidlo In kritickePravidla
                    ret &= pravidlo.Value.Sprava & vbCrLf
                Next
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Same format as above, for all violations of the given kind, critical or not.
    ''' </summary>
    Public Function VratPorusenePravidlaTexty(Druh As eDruhPravidla) As String
        Dim Ret As String = String.Empty
        If PorusenePravidla IsNot Nothing Then
            If PorusenePravidla.Count > 0 Then
                For Each pravidlo As KeyValuePair(Of String, ValidacnePravidlo) In PorusenePravidla
                    If pravidlo.Value.Druh = Druh Then
                        Ret &= pravidlo.Value.Sprava & vbCrLf
                    End If
                Next
            End If
        End If
        Return Ret
    End Function

    ''' <summary>
    ''' Nastaví chybu validácie pre vlastnosť
    ''' </summary>
    ''' <param name="propertyName">Meno vlastnosti. Pri vnorených objektoch môže obsahovať zreťazenie mien
    ''' oddelených bodkou</param>
    ''' <param name="info">Informácia o validácii prislúchajúca k vyššie uvedenej vlastnosti</param>
    ''' <remarks></remarks>
    Protected Overridable Sub GetPropertyError(ByVal propertyName As String, ByVal info As ErrorInfo) Implements IDXDataErrorInfo.GetPropertyError
        If NerobGetPropertyError Then Return

        ' 0. ak je objekt zneplatnený, tak nič
        If IsInvalidated Then Return
        ' 1. ak sa objekt načítava alebo ukladá, tak neriešiť GetError
        If (IsLoading Or IsSaving) Then Return
        ' 2. ak už bol objekt po prvý krát uložený, tak zobrazovať validačné chyby len podľa nastavenia
        If AfterSaved Then
            If Uow.ZobrazovatValidaciuVGride = False Then Exit Sub
        End If

        If Me.Validator IsNot Nothing Then
            ' A dotted path maps to its second-to-last segment plus "!". For example,
            ' "Adresa.Mesto" becomes "Adresa!" and "A.B.C" becomes "B!", so rules for nested
            ' objects are keyed by the parent member.
            Dim casti As String() = Split(propertyName, ".", , CompareMethod.Binary)
            If casti.Length > 1 Then
                propertyName = casti(casti.Length - 2) & "!"
            End If
            If Validator.Pravidla IsNot Nothing Then
                If Validator.Pravidla.Count > 0 Then
                    Dim pr As ValidacnePravidlo = Validator.Pravidlo(propertyName)
                    If pr IsNot Nothing Then
                        pr.ValidaciaSetError(Me, info)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <param name="info">General error information</param>
    Protected Overridable Sub GetError(info As ErrorInfo) Implements IDXDataErrorInfo.GetError
    End Sub

    Protected Sub SetErrorInfo(info As ErrorInfo, errorText As String, errorType As ErrorType)
        info.ErrorText = errorText
        info.ErrorType = errorType
    End Sub

    ''' <summary>
    ''' Vracia True, ak kontrola prebehla úspešne, tj. hodnota stĺpca nie je duplicitná
    ''' </summary>
    ''' <param name="PropertyName">Názov poľa, ktoré sa má kontrolovať</param>
    ''' <param name="RozsahKriterium">Kritériá, ktoré majú obmedziť rozsah kontroly duplicity.
    ''' Defaultne = Nothing</param>
    ''' <param name="jeNovaHodnota">Hodnota True znamená, že sa GetMemberValue(PropertyName) nepoužije,
    ''' ale použije sa zadaná nová hodnota</param>
    ''' <param name="novaHodnota">Je nová hodnota v prípade jeNovaHodnota=True</param>
    Public Function ValidaciaDuplicityStlpca(ByVal PropertyName As String,
                                             Optional ByVal RozsahKriterium As DevExpress.Data.Filtering.CriteriaOperator = Nothing,
                                             Optional jeNovaHodnota As Boolean = False,
                                             Optional novaHodnota As Object = Nothing) As Boolean
        Dim CoFound As Integer
        Dim result As Boolean = True
        ' Outside edit mode the check passes without a query. jeNovaHodnota lets a value be tested
        ' before it is assigned.
        If Not EditMod Then Return True
        Dim stlpec As Object
        If jeNovaHodnota Then
            stlpec = novaHodnota
        Else
            stlpec = GetMemberValue(PropertyName)
        End If

        ' Only other records are compared (Oid<>). CriteriaOperator.And ignores a Nothing
        ' RozsahKriterium, so the criteria stay unchanged when no scope is given.
        Dim crit As CriteriaOperator = CriteriaOperator.Parse($"{PropertyName}=? and Oid<>?", stlpec, Me.Oid)
        crit = CriteriaOperator.And(crit, RozsahKriterium)
        ' Session.Evaluate runs the Pocet alias over the matching stored records, and any result
        ' above zero fails the check. Example: Kod "A1" already stored on another record gives
        ' False.
        CoFound = CInt(Session.Evaluate(Me.GetType, CriteriaOperator.Parse("Pocet"), crit))
        If CoFound > 0 Then
            result = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' Kontroluje duplicitu pri viacerých vlastnostiach, ktoré majú tvoriť kľúč
    ''' </summary>
    ''' <param name="PropertyName1"></param>
    ''' <param name="PropertyName2"></param>
    ''' <param name="RozsahKriterium">Kritériá, ktoré majú obmedziť rozsah kontroly duplicity.
    ''' Defaultne = Nothing</param>
    Public Function ValidaciaDuplicityStlpca(ByVal PropertyName1 As String, ByVal PropertyName2 As String,
                                             Optional ByVal RozsahKriterium As DevExpress.Data.Filtering.CriteriaOperator = Nothing) As Boolean

        Dim CoFound As Integer
        Dim result As Boolean = True

        If EditMod = False Then Return True

        ' A record counts as a duplicate only when both property values match at once.
        Dim crit As CriteriaOperator = CriteriaOperator.Parse($"{PropertyName1}=? and {PropertyName2}=? and Oid<>?", GetMemberValue(PropertyName1), GetMemberValue(PropertyName2), Me.Oid)
        crit = CriteriaOperator.And(crit, RozsahKriterium)
        CoFound = CInt(Session.Evaluate(Me.GetType, CriteriaOperator.Parse("Pocet"), crit))
        If CoFound > 0 Then result = False
        Return result
    End Function

    ''' <summary>
    ''' Vracia True, ak kontrola prebehla úspešne, tj. dva záznamy kolekcie
    ''' neodkazujú na rovnaký objekt.
    ''' </summary>
    ''' <param name="PropertyName">Názov poľa, ktoré sa má kontrolovať</param>
    ''' <param name="Kolekcia">Vyhľadávanie sa nespraví v databáze, ale v kolekcii</param>
    ''' <remarks></remarks>
    Public Function ValidaciaDuplicityStlpca(ByVal PropertyName As String, ByVal Kolekcia As XPCollectionSun) As Boolean
        ' Checks in memory: False when another item of Kolekcia, with a different Oid, refers
        ' through PropertyName to the same object as this one. Both values must be non-Nothing
        ' persistent objects, since their Oid is read without a check.
        If Kolekcia IsNot Nothing Then
            If Kolekcia.Count > 0 Then
                Dim i As Integer
                For i = 0 To Kolekcia.Count - 1
                    ' Oids are compared as text, so this object may itself be in the collection
                    ' without failing the check.
                    Dim Oid1 = CType(Kolekcia.Object(i), XPBaseObject).GetMemberValue("Oid").ToString
                    Dim Oid2 = GetMemberValue("Oid").ToString
                    Dim valcollnadef = CType(CType(Kolekcia.Object(i), XPBaseObject).GetMemberValue(PropertyName), XPBaseObject).GetMemberValue("Oid").ToString
                    Dim propval = CType(GetMemberValue(PropertyName), XPBaseObject).GetMemberValue("Oid").ToString
                    If valcollnadef.Equals(propval) Then
                        If Not Oid2.Equals(Oid1) Then
                            Return False
                        End If
                    End If
                Next
            End If
        End If
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Casts theObject to XPObjectObneDor and sets the named member to Nothing.
    ''' </summary>
    Public Shared Sub ClearMemberValue(ByVal theObject As Object, ByVal member As XPMemberInfo)
        CType(theObject, XPObjectObneDor).SetMemberValue(member.Name, Nothing)
    End Sub

#Region ": LogZmien"

    ''' <summary>
    ''' Writes nothing for deleted objects or without a connection; OnDeleted writes the deletion
    ''' entry itself.
    ''' </summary>
    Public Sub WriteAuditLog()
        If GlobalData.WriteLogGlobal AndAlso CType(Session, UnitOfWorkSun).WriteLog AndAlso WriteLog AndAlso IsDeleted = False AndAlso CType(Session, UnitOfWorkSun).Connection IsNot Nothing Then
            WriteAuditLog(IIf(_NovyZaznam = True, "Novy", "Zmena").ToString)
        End If
    End Sub
    ''' <summary>
    ''' The audit mode picks the path. Davkovy queues an entry on the unit of work, and
    ''' VytvorAuditZaznam may hand it Nothing. Asynchronny uses ZapisAuditLog. Any other mode writes
    ''' synchronously.
    ''' </summary>
    Private Sub WriteAuditLog(ByVal lZmena As String)
        Dim rezim = oAplikaciaData.RezimAuditLogu(Uow)
        If rezim = eRezimAuditLogu.Davkovy Then
            Uow.PridajAuditZaznam(VytvorAuditZaznam(lZmena))
        Else
            If rezim = eRezimAuditLogu.Asynchronny Then
                ZapisAuditLog(lZmena)
            Else
                ZapisAuditLogSync(lZmena)
            End If
        End If
    End Sub

    Public Overridable Function TypAuditLogu() As Type
        Return GetType(tAuditLog)
    End Function

    ''' <summary>
    ''' Returns Nothing for an empty Oid or when no change was logged. The copy-source entry is
    ''' added before ZoznamZmien is read.
    ''' </summary>
    Private Function VytvorAuditZaznam(lZmena As String) As AuditLogZaznam

        Dim LogObjektOid As Guid = DirectCast(Me.GetMemberValue("Oid"), Guid)
        If LogObjektOid = Guid.Empty Then
            Return Nothing
        End If
        If LogZmien.ChangedProperties.Count = 0 Then Return Nothing

        If JeKopia Then LogZmien.PridajZmenuDoZoznamu("Zdroj kópie", "", KopiaZdroj)

        Dim lAuditLogZaznam As New AuditLogZaznam
        lAuditLogZaznam.TypAuditLogu = TypAuditLogu()
        lAuditLogZaznam.Datum = Now
        ' Example: LogString "FA 12" with LogFunkcia "Import" gives "FA 12 (Import)"; for a copy,
        ' "Kópia: " comes first, and the whole text is cut to 100 characters.
        Dim LogPopis As String = If(JeKopia, "Kópia: ", "") & LogString & If(Uow.LogFunkcia.IsEmpty, "", $" ({Uow.LogFunkcia})")
        lAuditLogZaznam.Popis = Left(LogPopis, 100)
        lAuditLogZaznam.Tabulka = Me.GetType.Name
        Dim lusername As String
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If oAplikaciaData.SpolocneAppBase.Zastupovanie Then
                ' With substitution, the user text is the login, " (v z. " and the substitute's
                ' login, cut to the tAuditLog.Uzivatel column size. Without substitution, the
                ' plain login is stored uncut.
                lusername = oAplikaciaData.AktualnyUzivatel.LoginMeno & " (v z. " & oAplikaciaData.AktualnyUzivatel.Zastupujuci?.LoginMeno & ")"
                lAuditLogZaznam.Uzivatel = Left(lusername, oAplikaciaData.GetMaxPropertySize(GetType(tAuditLog), NameOf(tAuditLog.Uzivatel), False))
            Else
                lAuditLogZaznam.Uzivatel = oAplikaciaData.AktualnyUzivatel.LoginMeno
            End If
        End If
        lAuditLogZaznam.Zmena = lZmena
        lAuditLogZaznam.ZmenenePolia = LogZmien.ZoznamZmien
        lAuditLogZaznam.ObjektOid = LogObjektOid
        lAuditLogZaznam.Rok = oAplikaciaData?.ROT.AppRok.Rok
        ' The change log is cleared after its list has been taken, so the next save starts with an
        ' empty log.
        LogZmien.Clear()
        RaiseEvent PredAuditLogZaznam(lAuditLogZaznam)
        Return lAuditLogZaznam

    End Function

    ''' <summary>
    ''' Builds the same content as VytvorAuditZaznam, but as a tAuditLog in a separate unit of work
    ''' that is committed at once, apart from the unit of work being saved.
    ''' </summary>
    Private Sub ZapisAuditLogSync(ByVal lZmena As String)
        Dim user As String = String.Empty
        Dim LogObjektOid As Guid = DirectCast(Me.GetMemberValue("Oid"), Guid)
        If LogObjektOid = Guid.Empty Then
            Exit Sub
        End If
        If LogZmien.ChangedProperties.Count = 0 Then Exit Sub

        Using sessionN As UnitOfWorkSun = New UnitOfWorkSun(oAplikaciaData)
            Dim AuditLogZaznam As tAuditLog = CreateAuditLog(sessionN)
            AuditLogZaznam.Datum = Now
            Dim LogPopis As String = If(JeKopia, "Kópia: ", "") & LogString & If(Uow.LogFunkcia.IsEmpty, "", $" ({Uow.LogFunkcia})")
            AuditLogZaznam.Popis = Left(LogPopis, 100)
            AuditLogZaznam.Tabulka = Me.GetType.Name
            If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If oAplikaciaData.SpolocneAppBase.Zastupovanie Then
                    user = oAplikaciaData.AktualnyUzivatel.LoginMeno & " (v z. " & oAplikaciaData.AktualnyUzivatel.Zastupujuci?.LoginMeno & ")"
                    AuditLogZaznam.Uzivatel = Left(user, oAplikaciaData.GetMaxPropertySize(GetType(tAuditLog), NameOf(tAuditLog.Uzivatel), False))
                Else
                    AuditLogZaznam.Uzivatel = oAplikaciaData.AktualnyUzivatel.LoginMeno
                End If
            End If

            If JeKopia Then LogZmien.PridajZmenuDoZoznamu("Zdroj kópie", "", KopiaZdroj)

            AuditLogZaznam.Zmena = lZmena.ToString
            AuditLogZaznam.ZmenenePolia = LogZmien.ZoznamZmien
            AuditLogZaznam.ObjektOid = LogObjektOid
            AuditLogZaznam.Rok = oAplikaciaData?.ROT.AppRok.Rok
            LogZmien.Clear()
            RaiseEvent PredAuditLogSave(AuditLogZaznam)
            AuditLogZaznam.Save()
            sessionN.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Async Sub: it runs synchronously up to its first Await, and the caller gets no task to
    ''' observe.
    ''' </summary>
    Private Async Sub ZapisAuditLog(ByVal lZmena As String)
        Dim user As String = String.Empty
        Dim LogObjektOid As Guid = DirectCast(Me.GetMemberValue("Oid"), Guid)
        If LogObjektOid = Guid.Empty Then
            Exit Sub
        End If
        If LogZmien.ChangedProperties.Count = 0 Then Exit Sub

        Using sessionN As UnitOfWorkSun = New UnitOfWorkSun(oAplikaciaData)
            Dim AuditLogZaznam As tAuditLog = CreateAuditLog(sessionN)
            AuditLogZaznam.Datum = Now
            Dim LogPopis As String = If(JeKopia, "Kópia: ", "") & LogString & If(Uow.LogFunkcia.IsEmpty, "", $" ({Uow.LogFunkcia})")
            AuditLogZaznam.Popis = Left(LogPopis, 100)
            AuditLogZaznam.Tabulka = Me.GetType.Name
            If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If oAplikaciaData.SpolocneAppBase.Zastupovanie Then
                    user = oAplikaciaData.AktualnyUzivatel.LoginMeno & " (v z. " & oAplikaciaData.AktualnyUzivatel.Zastupujuci?.LoginMeno & ")"
                    AuditLogZaznam.Uzivatel = Left(user, oAplikaciaData.GetMaxPropertySize(GetType(tAuditLog), NameOf(tAuditLog.Uzivatel), False))
                Else
                    AuditLogZaznam.Uzivatel = oAplikaciaData.AktualnyUzivatel.LoginMeno
                End If
            End If

            If JeKopia Then LogZmien.PridajZmenuDoZoznamu("Zdroj kópie", "", KopiaZdroj)

            AuditLogZaznam.Zmena = lZmena.ToString
            AuditLogZaznam.ZmenenePolia = LogZmien.ZoznamZmien
            AuditLogZaznam.ObjektOid = LogObjektOid
            AuditLogZaznam.Rok = oAplikaciaData?.ROT.AppRok.Rok
            LogZmien.Clear()
            RaiseEvent PredAuditLogSave(AuditLogZaznam)
            AuditLogZaznam.Save()
            Dim asynchronne As Boolean
            ' Default falls back to NastaveniaFw.Global.AsyncAuditLog. True starts
            ' CommitChangesAsync through Task.Run; False commits directly on the calling thread.
            Select Case Uow.AsyncAuditLog
                Case DevExpress.Utils.DefaultBoolean.Default
                    asynchronne = sessionN.AplikaciaData.NastaveniaFw.Global.AsyncAuditLog
                Case DevExpress.Utils.DefaultBoolean.True
                    asynchronne = True
                Case DevExpress.Utils.DefaultBoolean.False
                    asynchronne = False
            End Select
            If asynchronne Then
                Await Task.Run(Sub() sessionN.CommitChangesAsync())
            Else
                sessionN.CommitChanges()
            End If
        End Using
    End Sub

    Private Sub CallBackCommit(ex As Exception)
        If ex Is Nothing Then Return
        Dim s = 4
    End Sub

    ''' <summary>
    ''' Umožňuje vytvoriť vlastný auditlog ak je to potrebné
    ''' </summary>
    ''' <param name="nuow"></param>
    ''' <returns></returns>
    Public Overridable Function CreateAuditLog(nuow As UnitOfWorkSun) As tAuditLog
        ' Factory used by both direct audit writers, so overriding it lets a class store a
        ' tAuditLog subclass. Batch entries carry TypAuditLogu instead.
        Dim LogZaznam As tAuditLog = New tAuditLog(nuow)
        Return LogZaznam
    End Function

#End Region

#Region "Kopirovanie objektu"

    ''' <summary>
    ''' Vracia kópiu aktuálneho objektu, ktorá ešte nie je uložená
    ''' </summary>
    ''' <returns></returns>
    Public Overridable Function Kopia() As XPObjectObneDor
        ' Copies within one session, which serves as both source and target.
        Return Kopia(New CopyXPOHelper(Session, Session))
    End Function

    ''' <summary>
    ''' Vracia kópiu aktuálneho objektu vytvorenú zadaným pomocníkom, ktorá ešte nie je uložená.
    ''' </summary>
    ''' <returns></returns>
    Protected Function Kopia(copyHelper As CopyXPOHelper) As XPObjectObneDor
        ' The copy belongs to the current user, whose Oid is read without a check. It is flagged
        ' as manually changed so MaZmeny reports it, and KopiaZdroj records this Oid, which makes
        ' JeKopia True.
        Dim newObj As XPObjectObneDor = copyHelper.Copy(Me)
        newObj.VlastnikZaznamu = oAplikaciaData.AktualnyUzivatel.Oid
        newObj.MaZmenyManualne = True
        newObj.KopiaZdroj = Oid.ToString
        Return newObj
    End Function

    ''' <summary>
    ''' Vymaže všetky perzistentné hodnoty až na Oid.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Sub ClearProperties()
        ' Logic is off while clearing, so no rules run; FindMember guards names this class cannot
        ' resolve. Afterwards the flag is set to False, not back to its earlier value.
        AplikacnaLogikaVypnuta = True
        For Each minfo As XPMemberInfo In ClassInfo.PersistentProperties
            If minfo.Name = "Oid" Then
                Continue For
            End If
            If ClassInfo.FindMember(minfo.Name) IsNot Nothing Then
                SetMemberValue(minfo.Name, Nothing)
            End If
        Next
        AplikacnaLogikaVypnuta = False
    End Sub

#End Region

#Region "Import objektu"
    ''' <summary>
    ''' Skopíruje agregované kolekcie zo zdrojového objektu
    ''' </summary>
    ''' <param name="ZdrojObjekt"></param>
    ''' <remarks></remarks>
    Public Sub ImportCollectionFrom(ZdrojObjekt As XPObjectObneDor)
        ' Members come from the source class and are also read from this object, so both must have
        ' the collection.
        Dim aZdrojObjektClassinfo = Uow.Dictionary.GetClassInfo(ZdrojObjekt.GetType)

        For Each cInf As XPMemberInfo In aZdrojObjektClassinfo.CollectionProperties
            If cInf.HasAttribute(GetType(AggregatedAttribute)) And Not cInf.HasAttribute(GetType(NekopirovatAttribute)) Then
                Dim collOrg As XPCollectionSun = CType(cInf.GetValue(Me), XPCollectionSun)
                Dim collS As XPBaseCollection = CType(cInf.GetValue(ZdrojObjekt), XPBaseCollection)
                ' Each source item not already in the target is copied with Kopia and added
                ' through BaseAdd. Iterating a snapshot (New ArrayList) keeps the enumeration
                ' stable even if source and target are the same collection.
                For Each orgC As XPObjectObneDor In New ArrayList(collS)
                    If collOrg.BaseIndexOf(orgC) = -1 Then
                        collOrg.BaseAdd(orgC.Kopia())
                    End If
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Skopíruje perzistentné vlastnosti zo zdrojového objektu
    ''' </summary>
    ''' <param name="ZdrojObjekt"></param>
    ''' <param name="ignorovatAtributNekopirovat"></param>
    Public Sub ImportPropertyFrom(ZdrojObjekt As XPObjectObneDor, Optional ignorovatAtributNekopirovat As Boolean = False)
        ' An empty Oid gets a new Guid first. Oid, members this class lacks and Nekopirovat
        ' members (unless ignorovatAtributNekopirovat is set) are skipped. A value is copied only
        ' when both member types are identical.
        If Me.Oid = Nothing Then Me.Oid = Guid.NewGuid
        Dim aZdrojObjektClassinfo = Session.Dictionary.GetClassInfo(ZdrojObjekt.GetType)
        For Each cinf As XPMemberInfo In aZdrojObjektClassinfo.PersistentProperties
            If cinf.Name = "Oid" Then Continue For

            Dim cinfo As XPMemberInfo = ClassInfo.FindMember(cinf.Name)
            If cinfo Is Nothing Then Continue For
            If cinfo.HasAttribute(GetType(NekopirovatAttribute)) AndAlso ignorovatAtributNekopirovat = False Then Continue For
            If (Not Session Is ZdrojObjekt.Session) And cinf.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                ' For a source in another session, the referenced object is fetched into this unit
                ' of work by Oid, so no object of the source session ends up referenced here.
                Dim aZdrojProp As XPObjectObneDor = Uow.GetObjectByOid(CType(ZdrojObjekt.GetMemberValue(cinf.Name), XPObjectObneDor))

                If cinf.MemberType Is cinfo.MemberType Then
                    Me.SetMemberValue(cinf.Name, aZdrojProp)
                End If
            Else
                If cinf.MemberType Is cinfo.MemberType Then
                    Me.SetMemberValue(cinf.Name, ZdrojObjekt.GetMemberValue(cinf.Name))
                End If
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Funkcia vráti názvy vlastností, ktorých hodnoty sa líšia od porovnávaného objektu.
    ''' </summary>
    ''' <param name="PorovnatObjekt">Objekt, s ktorým sa majú porovnávať vlastnosti</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RozdielneProperty(PorovnatObjekt As XPObjectObneDor) As String
        ' Like ImportPropertyFrom, it assigns a new Oid when the Oid is empty. Oid, the lock
        ' field, the four log fields and Nekopirovat members are never reported. Object.Equals
        ' counts Nothing on only one side as a difference.
        If Me.Oid = Nothing Then Me.Oid = Guid.NewGuid
        Dim rozdielneP As String = ""

        Dim porovnKlass As XPClassInfo = Session.Dictionary.GetClassInfo(PorovnatObjekt.GetType)
        For Each porovnProp As XPMemberInfo In porovnKlass.PersistentProperties

            If porovnProp.Name = NameOf(Oid) OrElse
                porovnProp.Name = "OptimisticLockField" OrElse
                porovnProp.Name = NameOf(LogDatumVytvorenia) OrElse
                porovnProp.Name = NameOf(LogDatumZmeny) OrElse
                porovnProp.Name = NameOf(LogVytvorilLogin) OrElse
                porovnProp.Name = NameOf(LogZmenilLogin) Then
                Continue For
            End If

            Dim objektProp As XPMemberInfo = Me.ClassInfo.FindMember(porovnProp.Name)
            If objektProp Is Nothing Then Continue For
            If objektProp.HasAttribute(GetType(NekopirovatAttribute)) Then Continue For

            If Not Object.Equals(Me.GetMemberValue(porovnProp.Name), PorovnatObjekt.GetMemberValue(porovnProp.Name)) Then
                rozdielneP = rozdielneP & porovnProp.Name & ", "
            End If
            rozdielneP = rozdielneP.TrimEnd(" "c).TrimEnd(","c)
        Next
        Return rozdielneP
    End Function

    ''' <summary>
    ''' Porovnáva Me objekt a pXPObject. Vráti True ak majú rovnaký typ objektu aj
    ''' rovnaké hodnoty vlastností, ktoré sa majú porovnávať
    ''' </summary>
    ''' <param name="pXPObject">XPO objekt, voči ktorému porovnávam aktuálny</param>
    ''' <param name="pPorovnavaneProperties">Zoznam mien vlastností, ktoré sa majú porovnávať, oddelených znakom ;</param>
    ''' <returns>Vráti True ak majú oba objekty rovnaký typ a hodnoty uvedených vlastností</returns>
    ''' <remarks></remarks>
    Public Function MaRovnakePropertiesAko(pXPObject As XPObjectObneDor, pPorovnavaneProperties As String) As Boolean

        Dim ret As Boolean = True
        ' Only properties named in the semicolon list are compared, by their ToString text.
        ' Nothing on both sides counts as equal; Nothing on one side counts as different. Example:
        ' "Kod;Nazov" compares just those two; a name that is not a persistent property is
        ' ignored.
        If pXPObject Is Nothing Then Return False
        If Not Me.GetType Is pXPObject.GetType Then Return False

        Dim PorovnavaneProperties As List(Of String) = New List(Of String)(pPorovnavaneProperties.Split(";"c))
        For Each IPMI As XPMemberInfo In ClassInfo.PersistentProperties
            If Not PorovnavaneProperties.Contains(IPMI.Name) Then Continue For
            Dim value1 As Object = GetMemberValue(IPMI.Name)
            Dim value2 As Object = pXPObject.GetMemberValue(IPMI.Name)
            If value1 IsNot Nothing And value2 IsNot Nothing Then
                If Not value1.ToString.Equals(value2.ToString) Then
                    ret = False
                    Exit For
                End If
            End If
            If value1 Is Nothing Xor value2 Is Nothing Then
                ret = False
                Exit For
            End If

        Next
        Return ret
    End Function

    Public Function JeRovnakyAko(pXPObject As XPObjectObneDor, Optional pIgnorovaneProperties As String = "") As Boolean

        ' Compares every persistent property except the listed ones, the log stamps, the owner and
        ' the lock field.
        Dim ret As Boolean = True
        If pXPObject Is Nothing Then Return False
        If Not Me.GetType Is pXPObject.GetType Then Return False

        Dim IgnorovanePolia As List(Of String) = New List(Of String)(pIgnorovaneProperties.Split(";"c))
        IgnorovanePolia.Add(NameOf(LogVytvorilLogin))
        IgnorovanePolia.Add(NameOf(LogDatumVytvorenia))
        IgnorovanePolia.Add(NameOf(LogZmenilLogin))
        IgnorovanePolia.Add(NameOf(LogDatumZmeny))
        IgnorovanePolia.Add(NameOf(VlastnikZaznamu))
        IgnorovanePolia.Add("OptimisticLockField")

        For Each IPMI As XPMemberInfo In ClassInfo.PersistentProperties
            If IgnorovanePolia.Contains(IPMI.Name) Then Continue For
            Dim value1 As Object = GetMemberValue(IPMI.Name)
            Dim value2 As Object = pXPObject.GetMemberValue(IPMI.Name)
            If value1 IsNot Nothing And value2 IsNot Nothing Then
                If Not value1.ToString.Equals(value2.ToString) Then
                    ' Numbers can print differently yet be equal: Decimal 1.0 and 1.00 differ as
                    ' text, but both pass IsNumeric and Decimal.Equals is True, so they count as
                    ' equal.
                    If Not (IsNumeric(value1) AndAlso IsNumeric(value2)) OrElse
                        Not value1.Equals(value2) Then
                        ret = False
                        Exit For
                    End If
                End If
            End If
            If value1 Is Nothing Xor value2 Is Nothing Then
                ret = False
                Exit For
            End If
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Zistí, či bola v zadanom poli urobená zmena.
    ''' </summary>
    ''' <param name="Pole">Názov poľa</param>
    ''' <param name="NullValue">Hodnota, ktorá zastupuje pôvodnú hodnotu Nothing</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PoleBoloZmenene(Pole As String, Optional NullValue As Object = Nothing) As Boolean
        ' NullValue stands in for an old Nothing. Example: a change from Nothing to 0 with
        ' NullValue 0 reports no change, while without NullValue it does. A new Nothing against a
        ' non-Nothing old value always counts as changed.
        Dim newv As Object = Me.GetMemberValue(Pole)
        Dim oldv As Object = Me.GetOldValue(Pole, NullValue)
        If newv Is Nothing Then
            If oldv Is Nothing Then
                Return False
            Else
                Return True
            End If
        Else
            Return Not newv.Equals(oldv)
        End If
    End Function

    Public Function GetMemberValueSun(ByVal PropertyExpr As String) As Object
        Dim memberInfo As XPMemberInfo
        Dim nextObject As XPObjectObneDor = Me
        ' Walks a dotted path; an intermediate Nothing or an unknown last member gives Nothing.
        ' Intermediate values must be XPObjectObneDor, or the cast fails.
        If PropertyExpr.Contains(".") Then
            Dim tmp() As String = PropertyExpr.Split("."c)
            For lLoop As Integer = 0 To tmp.Length - 2
                nextObject = CType(nextObject.GetMemberValue(tmp(lLoop)), XPObjectObneDor)
                If nextObject Is Nothing Then
                    Return Nothing
                End If
            Next lLoop
            PropertyExpr = tmp(tmp.Length - 1)
        End If
        memberInfo = nextObject.ClassInfo.GetMember(PropertyExpr)
        If memberInfo Is Nothing = False Then
            Return memberInfo.GetValue(nextObject)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Follows a dotted path like GetMemberValueSun and returns NullValue for a missing
    ''' intermediate object.
    ''' </summary>
    Public Function GetOldValue(Pole As String, Optional NullValue As Object = Nothing) As Object
        Dim memberInfo As XPMemberInfo
        Dim nextObject As XPObjectObneDor = Me
        Dim ret As Object

        If Pole.Contains(".") Then
            Dim tmp() As String = Pole.Split("."c)
            For lLoop As Integer = 0 To tmp.Length - 2
                nextObject = CType(nextObject.GetMemberValue(tmp(lLoop)), XPObjectObneDor)
                If nextObject Is Nothing Then
                    Return NullValue
                End If
            Next lLoop
            Pole = tmp(tmp.Length - 1)
        End If

        memberInfo = nextObject.ClassInfo.GetPersistentMember(Pole)
        ret = Nothing
        If memberInfo Is Nothing = False Then
            ' An unmodified member returns its current value. A modified one returns XPO's old
            ' value; for a reference member, an old value held as a Guid key is turned back into
            ' the object through the session.
            If memberInfo.GetModified(nextObject) = False Then
                Return memberInfo.GetValue(nextObject)
            Else
                ret = memberInfo.GetOldValue(nextObject)
                If memberInfo.ReferenceType IsNot Nothing Then
                    If TypeOf (ret) Is Guid Then
                        ret = nextObject.Session.GetObjectByKey(memberInfo.ReferenceType, ret)
                    End If
                End If
            End If
        End If
        ' An old value of Nothing becomes NullValue.
        Return IIf(ret Is Nothing, NullValue, ret)
    End Function

    ''' <summary>
    ''' Snapshot of all persistent values, made by SaveAfterLoad and updated by SaveModifications.
    ''' ResetModifications uses it in preference to XPO's old values.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Private SavedProperties As Dictionary(Of XPMemberInfo, Object)

    ''' <summary>
    ''' Reset by SaveAfterLoad and read by MaZmenyPoShown; nothing else in this class changes it.
    ''' </summary>
    <MemberDesignTimeVisibility(False), NonPersistent>
    Public ZmenyPoShown As Integer = 0

    ''' <summary>
    ''' Vráti zmenené hodnoty na uložený stav.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResetModifications()

        ' Does nothing when the change log is empty. With a snapshot, every persistent member is
        ' restored from it; otherwise only the members XPO marks as modified get their old values
        ' back. Logic is off meanwhile, then restored to its earlier object-level value.
        If LogZmien.ChangedProperties.Count = 0 Then Exit Sub
        Dim SaveNoLogic As Boolean = AplikacnaLogikaVypnuta
        AplikacnaLogikaVypnuta = True
        If SavedProperties IsNot Nothing Then
            For Each item In SavedProperties
                Dim p As XPMemberInfo = item.Key
                p.SetValue(Me, item.Value)
            Next
        Else
            For Each p As XPMemberInfo In ClassInfo.PersistentProperties
                If p.GetModified(Me) Then
                    p.SetValue(Me, p.GetOldValue(Me))
                End If
            Next
        End If
        AplikacnaLogikaVypnuta = SaveNoLogic
    End Sub

    Public Sub SaveAfterLoad()
        ' Replaces the snapshot with the current value of every persistent member and resets the
        ' change counter.
        If SavedProperties Is Nothing Then
            SavedProperties = New Dictionary(Of XPMemberInfo, Object)
        End If
        SavedProperties.Clear()
        ZmenyPoShown = 0
        For Each p As XPMemberInfo In ClassInfo.PersistentProperties
            SavedProperties.Add(p, p.GetValue(Me))
        Next
    End Sub

    Public Sub SaveModifications()
        ' Copies only modified members into the snapshot, and only when a snapshot exists.
        For Each p As XPMemberInfo In ClassInfo.PersistentProperties
            If p.GetModified(Me) Then
                If SavedProperties IsNot Nothing Then
                    SavedProperties(p) = p.GetValue(Me)
                End If
            End If
        Next
    End Sub

    Public Function GetSavedProperty(PropertyName As String) As Object
        ' Nothing without a snapshot. A name that is not a snapshot key raises
        ' KeyNotFoundException from the dictionary.
        If SavedProperties Is Nothing Then Return Nothing
        Dim p As XPMemberInfo = ClassInfo.GetMember(PropertyName)
        Return SavedProperties(p)
    End Function

    Public Sub SetModified()
        ' The parameterless base OnChanged reports the object as changed without logging a
        ' property change.
        MaZmenyManualne = True
        MyBase.OnChanged()
    End Sub

    Public ReadOnly Property IsDisposed As Boolean
        Get
            ' True once XPO has invalidated the object.
            Return CType(Me, IXPInvalidateableObject).IsInvalidated
        End Get
    End Property

#Region "OPRÁVNENIA"

    Public Function AktualneOpravnenie() As OpravnenieStruc
        ' Returns Nothing without a current user, or when record-level read rights do not apply to
        ' this type.
        If oAplikaciaData.AktualnyUzivatel Is Nothing Then Return Nothing
        If oAplikaciaData.UplatnitPravaRead(Me.GetType) = False Then Return Nothing

        Dim Str1 As String = oAplikaciaData.AktualnyUzivatel.Id
        Dim Str2 As String = oAplikaciaData.AktualnyUzivatel.Skupina.Id

        ' An empty Id becomes "***". Searching for "" & ";" would match any list that contains a
        ' separator.
        If String.IsNullOrEmpty(Str1) Then Str1 = "***"
        If String.IsNullOrEmpty(Str2) Then Str2 = "***"

        Dim objekt As Object = Me
        ' The rights strings are read late-bound through an Object variable, so the runtime type
        ' must expose PravaRead, PravaWrite and PravaDelete.
        Dim r As New OpravnenieStruc With {.PravaRead = VyberOpravnenie(objekt.PravaRead, Str1, Str2),
                                            .PravaWrite = VyberOpravnenie(objekt.PravaWrite, Str1, Str2),
                                            .PravaDelete = VyberOpravnenie(objekt.PravaDelete, Str1, Str2)}
        Return r

    End Function

    ''' <summary>
    ''' True when the rights string contains the Id followed by ";". Example: "U12;G3;" with user
    ''' U12 or group G3 gives True; Nothing or an empty string gives False.
    ''' </summary>
    Public Shared Function VyberOpravnenie(lStringOpravnenie As String, IdUzivatela As String, IdUzivatelaSkupina As String) As Boolean
        Dim bol_opravneny As Boolean = False
        If Not String.IsNullOrEmpty(lStringOpravnenie) Then
            bol_opravneny = lStringOpravnenie.Contains(IdUzivatela & ";") Or lStringOpravnenie.Contains(IdUzivatelaSkupina & ";")
        End If
        Return bol_opravneny
    End Function

    ''' <summary>
    ''' Grants superior groups read, delete and write rights on a new record by appending their Ids
    ''' to all three rights strings.
    ''' </summary>
    Private Sub ZapisPravaPreOrganStruktu(ByVal lSessionAplikaciaData As AplikaciaData)
        Dim lsessionPristupovePrava = lSessionAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela
        Dim nadriadeneSkupiny As String = lsessionPristupovePrava.NadriadeneSkupiny
        If Not String.IsNullOrEmpty(nadriadeneSkupiny) Then
            ZapisPravaPreOrganStruktuKoho("PravaRead", nadriadeneSkupiny)
            ZapisPravaPreOrganStruktuKoho("PravaDelete", nadriadeneSkupiny)
            ZapisPravaPreOrganStruktuKoho("PravaWrite", nadriadeneSkupiny)
        End If
    End Sub

    ''' <summary>
    ''' Does the same for subordinate groups; it is skipped when the current user's group has the
    ''' login "Administrátori".
    ''' </summary>
    Private Sub ZapisPravaPreOrganStruktuNadriad(ByVal lSessionAplikaciaData As AplikaciaData)
        Dim lsessionAktualnyUzivatel As tUzivatel = lSessionAplikaciaData.AktualnyUzivatel
        If lsessionAktualnyUzivatel.Skupina.LoginMeno = "Administrátori" Then Exit Sub
        Dim lsessionPristupovePrava = lSessionAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela
        Dim podriadeneSkupiny As String = lsessionPristupovePrava.PodriadeneSkupiny
        If Not String.IsNullOrEmpty(podriadeneSkupiny) Then
            ZapisPravaPreOrganStruktuKoho("PravaRead", podriadeneSkupiny)
            ZapisPravaPreOrganStruktuKoho("PravaDelete", podriadeneSkupiny)
            ZapisPravaPreOrganStruktuKoho("PravaWrite", podriadeneSkupiny)
        End If
    End Sub

    ''' <summary>
    ''' Appends each Id that the text does not already contain, joined with ";". Example: existing
    ''' "A;B" and Ids "B;C" give "A;B;C".
    ''' </summary>
    Private Sub ZapisPravaPreOrganStruktuKoho(ByVal Naktory As String, ByVal ktore_ID As String)
        Dim lOpravnenieKoho As String = String.Empty
        If Me.GetMemberValue(Naktory) IsNot Nothing Then
            lOpravnenieKoho = Me.GetMemberValue(Naktory).ToString
        End If

        Dim ListOpravnenieKam = ktore_ID.Split(";"c)
        For Each ktore_ID_loop In ListOpravnenieKam
            If lOpravnenieKoho.Contains(ktore_ID_loop) = False Then
                lOpravnenieKoho &= IIf(Not String.IsNullOrEmpty(lOpravnenieKoho), ";", String.Empty).ToString & ktore_ID_loop
            End If
        Next
        Me.SetMemberValue(Naktory, lOpravnenieKoho)
    End Sub

#End Region

    ''' <summary>
    ''' Finds the object with the same Oid in another unit of work.
    ''' </summary>
    Public Function FromUnit(Of T As XPObjectObneDor)(pUow As UnitOfWorkSun) As T
        Return pUow.FindObjectByOid(Of T)(Me.Oid, False)
    End Function

    ''' <summary>
    ''' Narrows the collection's filter with Criteria only to collect the matching items, restores
    ''' the original filter, then marks them. Marking happens only after the enumeration over the
    ''' filtered collection has finished. Any earlier Recyklovane list is replaced.
    ''' </summary>
    Public Shared Sub OznacKolekciuNaRecyklaciu(zoznam As IXpoCollectionSun, Optional Criteria As CriteriaOperator = Nothing)
        Dim zoz As XPBaseCollection = CType(zoznam, XPBaseCollection)
        zoznam.Recyklovane = New List(Of XPObjectObneDor)
        Dim OrigCrit As CriteriaOperator = zoz.Filter
        zoz.Filter = CriteriaOperator.And(OrigCrit, Criteria)
        For Each item As XPObjectObneDor In zoz
            zoznam.Recyklovane.Add(item)
        Next
        zoz.Filter = OrigCrit
        For index As Integer = 0 To zoznam.Recyklovane.Count - 1
            zoznam.Recyklovane.Item(index).OznacNaRecyklaciu()
        Next
    End Sub

    ''' <summary>
    ''' Clears all properties with logic off; afterwards the logic flag is set to False, not
    ''' restored.
    ''' </summary>
    Public Sub OznacNaRecyklaciu()
        Me.NaRecyklaciu = True
        Me.AplikacnaLogikaVypnuta = True
        VynulujVsetkyProperty()
        Me.AplikacnaLogikaVypnuta = False
    End Sub

    ''' <summary>
    ''' Reuses the first recycled object, removing it from the list and clearing its flag. Otherwise
    ''' it creates a new object in the collection's session from clsinfo or, when that is Nothing,
    ''' from the collection's class info.
    ''' </summary>
    Public Shared Function DajRecyklovanyAleboNovy(kolekcia As IXpoCollectionSun, clsinfo As DevExpress.Xpo.Metadata.XPClassInfo) As XPObjectObneDor
        Dim result As XPObjectObneDor = Nothing
        If kolekcia.Recyklovane IsNot Nothing Then
            If kolekcia.Recyklovane.Count > 0 Then
                result = kolekcia.Recyklovane.Item(0)
                kolekcia.Recyklovane.Remove(result)
            End If
        End If
        If result Is Nothing Then
            If clsinfo Is Nothing Then
                Return CType(kolekcia.iObjectClassInfo.CreateNewObject(kolekcia.iSession), XPObjectObneDor)
            Else
                Return CType(clsinfo.CreateNewObject(kolekcia.iSession), XPObjectObneDor)
            End If
        Else
            result.NaRecyklaciu = False
            Return result
        End If
    End Function

    ''' <summary>
    ''' Objects still flagged after reuse are deleted in one call through the first one's session;
    ''' an empty result deletes nothing.
    ''' </summary>
    Public Shared Sub VymazNerecyklovane(Zoznam As XPCollectionSun)
        Dim dazmazat As New List(Of XPObjectObneDor)
        For Each ipol As XPObjectObneDor In Zoznam
            If ipol.NaRecyklaciu Then
                dazmazat.Add(ipol)
            End If
        Next
        If dazmazat.Count > 0 Then
            Dim iSession As Session = dazmazat(0).Session
            iSession.Delete(dazmazat)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the Oid and the creation stamps, makes the current user the owner, and sets every
    ''' other persistent member to Nothing.
    ''' </summary>
    Public Sub VynulujVsetkyProperty()
        For Each IPMI As XPMemberInfo In ClassInfo.PersistentProperties
            If IPMI.Name = "Oid" Or
                IPMI.Name = NameOf(LogVytvorilLogin) Or
                IPMI.Name = NameOf(LogDatumVytvorenia) Then Continue For
            If IPMI.Name = NameOf(VlastnikZaznamu) Then
                VlastnikZaznamu = oAplikaciaData.AktualnyUzivatel.Oid
            Else
                SetMemberValue(IPMI.Name, Nothing)
            End If
        Next
    End Sub

    Public Sub SetRtfText(ByVal PoznamkaTextPole As String, ByVal RtfValue As String)
        ' Ignored during loading and saving. Nothing stores an empty string; other input is
        ' converted by DataSpolFun.DajRtfText.
        If (IsLoading Or IsSaving) Then Exit Sub
        If RtfValue Is Nothing Then
            Me.SetMemberValue(PoznamkaTextPole, String.Empty)
        Else
            Me.SetMemberValue(PoznamkaTextPole, DataSpolFun.DajRtfText(If(RtfValue IsNot Nothing, RtfValue.ToString, Nothing)))
        End If
    End Sub
    ''' <summary>
    ''' Nahradí v texte mená vlastností v zložených zátvorkách ich hodnotami
    ''' </summary>
    ''' <param name="text"></param>
    ''' <returns></returns>
    Public Function GetMergedTextAndFields(text As String) As String
        ' Splitting on both braces puts placeholder names at odd positions. Example: "Dear {Meno},
        ' {Firma.Nazov}" splits into "Dear ", "Meno", ", ", "Firma.Nazov" and "", which gives Meno
        ' and Firma.Nazov.
        Dim casti As String() = text.Split("{"c, "}"c)
        ' "item" je aktuálny prvok, "index" je pozícia aktuálneho prvku
        Dim premenne As List(Of String) = casti.Where(Function(item, index) index Mod 2 <> 0).ToList
        Dim values As New List(Of String)
        ' Each placeholder adds exactly one entry to values. The path is followed through
        ' XPObjectObneDor members, and a non-object value ends it early. A failed read or a
        ' missing link adds an empty string, and the count check adds one when nothing else was
        ' added. Example: a path ending at an object gives an empty string.
        For Each pole As String In premenne
            Dim pocetHodnot As Integer = values.Count
            Dim cesta() As String = pole.Split("."c)
            Dim hodnota As Object = Nothing
            For Each clen As String In cesta
                If hodnota Is Nothing Then
                    Try
                        hodnota = Me.GetMemberValue(clen)
                    Catch ex As Exception
                        values.Add(String.Empty)
                        hodnota = Nothing
                        Exit For
                    End Try
                    If TypeOf (hodnota) IsNot XPObjectObneDor Then
                        PridajHodnotu(values, hodnota)
                        hodnota = Nothing
                        Exit For
                    End If
                Else
                    If TypeOf (hodnota) Is XPObjectObneDor Then
                        Try
                            hodnota = CType(hodnota, XPObjectObneDor).GetMemberValue(clen)
                        Catch ex As Exception
                            values.Add(String.Empty)
                            hodnota = Nothing
                            Exit For
                        End Try
                    Else
                        ' vnorený objekt je Nothing alebo nie je objektom
                        values.Add(String.Empty)
                        hodnota = Nothing
                        Exit For
                    End If
                End If
            Next
            PridajHodnotu(values, hodnota)
            If values.Count = pocetHodnot Then values.Add(String.Empty)
        Next
        Dim txt As String = text
        ' Every occurrence of each "{name}" is replaced, so a repeated placeholder is filled from
        ' its first entry.
        For index As Integer = 0 To premenne.Count - 1
            txt = txt.Replace("{" & premenne.Item(index) & "}", values(index))
        Next
        Return txt
    End Function
    ''' <summary>
    ''' Dates use the short date format, and decimals use "N2" in the current culture, for example
    ''' 1234.5 as "1,234.50" in en-US. Objects give an empty string, and Nothing adds nothing, which
    ''' the caller's count check covers.
    ''' </summary>
    Private Sub PridajHodnotu(hodnoty As List(Of String), hodnota As Object)
        If hodnota Is Nothing Then Return
        If TypeOf (hodnota) Is DateTime Then
            hodnoty.Add(CDate(hodnota).ToShortDateString)
        ElseIf TypeOf (hodnota) Is Decimal Then
            hodnoty.Add(CDec(hodnota).ToString("N2"))
        ElseIf TypeOf (hodnota) Is XPObjectObneDor Then
            hodnoty.Add(String.Empty)
        Else
            hodnoty.Add(hodnota.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Overridable hooks for derived classes; the defaults return an empty string or do nothing.
    ''' </summary>
    Public Overridable Function DajTeloAPredmetSablony(xPCollectionSun As XPCollectionSun, lTypUdalostiDokladu As eUdalostZaznamuTyp, ByRef teloSpravy As String, ByRef teloPredmet As String, lenSablonu As Boolean) As String
        Return ""
    End Function

    Public Overridable Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String)
    End Sub
    Public Overridable Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String, pPoznamka As String)
    End Sub

    ''' <summary>
    ''' Overload that passes an empty note.
    ''' </summary>
    Protected Sub ZapisUdalostDokladu(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String)
        ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, String.Empty)
    End Sub
    Protected Sub ZapisUdalostDokladu(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String, pPoznamka As String)
        Dim lAplikaciaData = CType(Session, UnitOfWorkSun).AplikaciaData
        ' An e-mail event without addresses is not recorded.
        If String.IsNullOrEmpty(pEmaily) AndAlso lUdalostiDokladu = eUdalostZaznamu.Email Then Exit Sub
        ' The event is written in its own unit of work and committed at once. Tabulka gets the
        ' full type name from ToString, while the audit log stores the short Name.
        Using lUow As UnitOfWorkSun = New UnitOfWorkSun(lAplikaciaData)
            Dim lnew = New tUdalostZaznam(lUow)
            lnew.Datum = Now
            lnew.Uzivatel = lAplikaciaData.AktualnyUzivatel(lUow)
            lnew.Typ = lTypUdalostiDokladu
            lnew.Udalost = lUdalostiDokladu
            lnew.DokladOid = Me.Oid
            lnew.Tabulka = Me.GetType.ToString
            lnew.RokZdroja = lAplikaciaData.ROT.AppRok.Rok
            lnew.Emaily = pEmaily
            lnew.Poznamka = pPoznamka
            lUow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Volá sa pri klonovaní objektu do ďalšieho roka.
    ''' </summary>
    ''' <param name="Source"></param>
    ''' <remarks></remarks>
    Public Overridable Sub OnCloneRocna(Source As XPObjectObneDor)
    End Sub

    ''' <summary>
    ''' Uvoľnenie funkcií naviazaných formulárom.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub FormFunctionsRelease()

    End Sub
    ''' <summary>
    ''' Vráti True ak bolo zmenené ktorékoľvek z polí uvedených v zozname argumentov
    ''' </summary>
    ''' <param name="polia">Zoznam mien polí</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NiektorePoleZoZoznamuBoloZmenene(polia() As String) As Boolean
        ' Looks only at changes logged since LogZmien was last cleared. Audit writing clears it,
        ' so after a logged save the earlier changes are no longer seen.
        For Each iSL As ChangedProperty In LogZmien.ChangedProperties
            If polia.Contains(iSL.PropertyMember.Name) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function HasMember(member As String) As Boolean
        ' Uses reflection over the public members of the runtime type, matching the exact name.
        Return Me.GetType.GetMembers.Where(Function(m) m.Name = member).Any()
    End Function
    ''' <summary>
    ''' Reads GCRecord only when the type exposes a public member with that name; otherwise it
    ''' returns Nothing.
    ''' </summary>
    Public Function DajGCRecord() As Object
        Dim lGCRecord As String = "GCRecord"
        If HasMember(lGCRecord) Then
            Return Me.GetMemberValue(lGCRecord)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Once Uow.CheckThreadSafety has reported False, CrossThreadProblem latches and later calls
    ''' skip the check. OnSaving, OnChanged and OnLoaded call this first.
    ''' </summary>
    Private Sub CheckThreadSafety()
        If CrossThreadProblem Then Exit Sub
        If Uow.CheckThreadSafety() = False Then
            CrossThreadProblem = True
        End If
    End Sub

    Private CrossThreadProblem As Boolean = False

    Public Overridable Sub pridajPrilohuNaZbernuFA(priloha As tPrilohaNpBase)
    End Sub

End Class
