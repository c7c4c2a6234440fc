' Defines the XPO persistent classes behind CRM projects. Projekt holds a project's number, texts,
' dates, people, money fields and child collections. SuvisiacaOrganizacia and SuvisiaciProjekt are
' child rows that point back to a Projekt through associations whose names pair them with
' Projekt's collections. KategoriaProjektu, PodKategoriaProjektu, StavProjektu, StavUctovny and
' SuvisiaciStavProjektu are lookup records that other objects reference, and several of them
' expose a shared Fields object that builds OperandProperty paths for typed criteria. Every class
' has an XPO-generated Guid key, and Option Strict Off lets Object alias results and a Double day
' count convert implicitly to the declared property types.
Option Strict Off
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalvoBex.ObneDor.System


Namespace CRM

    ''' <summary>
    ''' The central record here. SuvisiacaOrganizacia.Projekt and SuvisiaciProjekt.Projekt attach to
    ''' it through association names equal to those on its SuvisiaceOrganizacie and
    ''' SuvisiaceProjekty collections. New instances get their creation date and priority from
    ''' AfterConstruction.
    ''' </summary>
    Public Class Projekt
        Inherits XPObjectObneDor
        ''' <summary>
        ''' XPO calls the Session overload below when it loads a stored project, so that constructor
        ''' must stay even if this one is removed.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO fills this Guid key because of AutoGenerate. The setter, like the others in this
        ''' file, passes the field by reference to SetPropertyValue, which stores the new value and
        ''' raises a change notification for the named property.
        ''' </summary>
        <Key(AutoGenerate:=True)> Public Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' The edit form is given by name as a plain string rather than by type, so the compiler
        ''' cannot check that the name exists.
        ''' </summary>
        Public Overrides Function WinEditForm() As String
            Return "frmEditProjekt"
        End Function

        ''' <summary>
        ''' EvaluateAlias evaluates "Prilohy.Count&gt;0" and returns Object, which Option Strict Off
        ''' turns into Boolean. It is True once the directly aggregated Prilohy collection has one
        ''' item. Attachments reachable only through task or history paths, which VsetkyPrilohy also
        ''' finds, do not count here.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        <DisplayName("Príloha")> _
        <PersistentAlias("Prilohy.Count>0")> _
        Public ReadOnly Property Priloha() As Boolean
            Get
                Return EvaluateAlias("Priloha")
            End Get
        End Property

        ''' <summary>
        ''' The association name "Kontakt-Projekty" has to match the one on the Organizacia side for
        ''' XPO to pair the reference with that side's collection. The same object is also exposed
        ''' read-only as Organizacia through the alias further down.
        ''' </summary>
        Private _Kontakt As Organizacia
        <Association("Kontakt-Projekty", GetType(Organizacia))> _
        Public Property Kontakt() As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(ByVal Value As Organizacia)
                SetPropertyValue("Kontakt", _Kontakt, Value)
            End Set
        End Property

        Private _Kategoria As KategoriaProjektu
        <DisplayName("Kategória")> _
        Public Property Kategoria() As KategoriaProjektu
            Get
                Return _Kategoria
            End Get
            Set(ByVal value As KategoriaProjektu)
                SetPropertyValue("Kategoria", _Kategoria, value)
            End Set
        End Property

        ''' <summary>
        ''' Kategoria and PodKategoria are stored independently. Nothing in this class checks that
        ''' the chosen subcategory belongs to the chosen category through
        ''' PodKategoriaProjektu.KategoriaAktivity.
        ''' </summary>
        Private _PodKategoria As PodKategoriaProjektu
        <DisplayName("Podkategória")> _
        Public Property PodKategoria() As PodKategoriaProjektu
            Get
                Return _PodKategoria
            End Get
            Set(ByVal value As PodKategoriaProjektu)
                SetPropertyValue("PodKategoria", _PodKategoria, value)
            End Set
        End Property

        ''' <summary>
        ''' The column is limited to 20 characters. Indexed without Unique creates a plain index, so
        ''' two projects may share the same number. LogString puts this value first.
        ''' </summary>
        Private _CisloProjektu As String
        <DisplayName("Číslo projektu")> _
        <ShowInGrid()> _
        <Size(20)> _
        <Indexed()> _
        Public Property CisloProjektu() As String
            Get
                Return _CisloProjektu
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CisloProjektu", _CisloProjektu, value)
            End Set
        End Property

        ''' <summary>
        ''' Popis and Popis2 are both capped at 100 characters. Only Popis appears in LogString.
        ''' </summary>
        Private _Popis As String
        <Size(100)> _
        <ShowInGrid()> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Popis", _Popis, value)
            End Set
        End Property


        Private _popis2 As String
        <Size(100)> _
        <ShowInGrid()> _
        Public Property Popis2() As String
            Get
                Return _popis2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Popis2", _popis2, value)
            End Set
        End Property

        
       ''' <summary>
       ''' AfterConstruction sets this to Today, a date with a zero time of day, for newly created
       ''' projects only. Loaded projects keep their stored value.
       ''' </summary>
       Private _DatumVytvorenia As Date
       <ShowInGrid()> _
       <DisplayName("Dátum vytvorenia")> _
       Public Property DatumVytvorenia() As Date
            Get
                Return _DatumVytvorenia
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue("DatumVytvorenia", _DatumVytvorenia, Value)
            End Set
        End Property

        ''' <summary>
        ''' Omeskanie ignores the time part of this value. When it is never set, the value is Date's
        ''' default of 1 January of year 1.
        ''' </summary>
        Private _TerminDokoncenia As Date
        <ShowInGrid()> _
       <DisplayName("Termín")>
        Public Property TerminDokoncenia() As Date
            Get
                Return _TerminDokoncenia
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("TerminDokoncenia", _TerminDokoncenia, value)
            End Set
        End Property

        ''' <summary>
        ''' AfterConstruction does not fill this in, so the code that creates a project must assign
        ''' the author itself.
        ''' </summary>
        Private _Vytvoril As Uzivatel
        Public Property Vytvoril() As Uzivatel
            Get
                Return _Vytvoril
            End Get
            Set(ByVal value As Uzivatel)
                SetPropertyValue("Vytvoril", _Vytvoril, value)
            End Set
        End Property

        Private _Zodpovedny As Uzivatel
        <DisplayName("Zodpovedný")> _
        Public Property Zodpovedny() As Uzivatel
            Get
                Return _Zodpovedny
            End Get
            Set(ByVal value As Uzivatel)
                SetPropertyValue("Zodpovedny", _Zodpovedny, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored exactly as given. This class enforces no 0–100 range, and nothing ties this value
        ''' to Dokoncene.
        ''' </summary>
        Private _HotovePercent As Integer
        <ShowInGrid()> _
        <DisplayName("Hotové %")> _
        Public Property HotovePercent() As Integer
            Get
                Return _HotovePercent
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("HotovePercent", _HotovePercent, value)
            End Set
        End Property

        Private _Dokoncene As Boolean
        <DisplayName("Dokončený")> _
        <ShowInGrid()> _
        Public Property Dokoncene() As Boolean
            Get
                Return _Dokoncene
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Dokoncene", _Dokoncene, value)
            End Set
        End Property

        ''' <summary>
        ''' A plain reference without an Association attribute, so StavProjektu has no collection of
        ''' the projects that use each state.
        ''' </summary>
        Private _Stav As StavProjektu
        Public Property Stav() As StavProjektu
            Get
                Return _Stav
            End Get
            Set(ByVal value As StavProjektu)
                SetPropertyValue("Stav", _Stav, value)
            End Set
        End Property

        Private _stavUctovny As StavUctovny
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        <DisplayName("Účt.stav")> _
        Public Property StavUctovny() As StavUctovny
            Get
                Return _stavUctovny
            End Get
            Set(ByVal value As StavUctovny)
                SetPropertyValue("StavUctovny", _stavUctovny, value)
            End Set
        End Property

        ''' <summary>
        ''' The five revenue fields Vynosy..Vynosy5 and the four cost fields Naklady..Naklady4 are
        ''' independent stored decimals. No total or margin is derived from them in this class.
        ''' </summary>
        Private _Vynosy As Decimal
        <DisplayName("Výnosy")> _
        <ShowInGrid()> _
        Public Property Vynosy As Decimal
            Get
                Return _Vynosy
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Vynosy", _Vynosy, value)
            End Set
        End Property

        Private _Vynosy2 As Decimal
        <DisplayName("Výnosy 2")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Vynosy2 As Decimal
            Get
                Return _Vynosy2
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Vynosy2", _Vynosy2, value)
            End Set
        End Property

        Private _Vynosy3 As Decimal
        <DisplayName("Výnosy 3")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Vynosy3 As Decimal
            Get
                Return _Vynosy3
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Vynosy3", _Vynosy3, value)
            End Set
        End Property

        Private _Vynosy4 As Decimal
        <DisplayName("Výnosy 4")> _
       <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Vynosy4 As Decimal
            Get
                Return _Vynosy4
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Vynosy4", _Vynosy4, value)
            End Set
        End Property

        Private _Vynosy5 As Decimal
        <DisplayName("Výnosy 5")> _
       <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Vynosy5 As Decimal
            Get
                Return _Vynosy5
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Vynosy5", _Vynosy5, value)
            End Set
        End Property

        Private _Naklady As Decimal
        <DisplayName("Náklady")> _
       <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Naklady As Decimal
            Get
                Return _Naklady
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Naklady", _Naklady, value)
            End Set
        End Property

        Private _Naklady2 As Decimal
        <DisplayName("Náklady 2")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Naklady2 As Decimal
            Get
                Return _Naklady2
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Naklady2", _Naklady2, value)
            End Set
        End Property

        Private _Naklady3 As Decimal
        <DisplayName("Náklady 3")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Naklady3 As Decimal
            Get
                Return _Naklady3
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Naklady3", _Naklady3, value)
            End Set
        End Property

        Private _Naklady4 As Decimal
        <DisplayName("Náklady 4")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Naklady4 As Decimal
            Get
                Return _Naklady4
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Naklady4", _Naklady4, value)
            End Set
        End Property


        ''' <summary>
        ''' Starts at EnumPriorita.Normálna for new projects, which AfterConstruction sets.
        ''' </summary>
        Private _Priorita As EnumPriorita
        <ShowInGrid()> _
        Public Property Priorita() As EnumPriorita
            Get
                Return _Priorita
            End Get
            Set(ByVal value As EnumPriorita)
                SetPropertyValue("Priorita", _Priorita, value)
            End Set
        End Property

        ''' <summary>
        ''' Like Kontakt, this references an Organizacia. Unlike Kontakt, it has no association, so
        ''' no back collection lists the projects where an organization is partner.
        ''' </summary>
        Private _Partner As Organizacia
        Public Property Partner() As Organizacia
            Get
                Return _Partner
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Partner", _Partner, value)
            End Set
        End Property

        ''' <summary>
        ''' The Delayed attribute makes XPO load this unlimited-size text only on first read,
        ''' through the XPDelayedProperty named in the attribute. Loading a list of projects
        ''' therefore does not fetch every note.
        ''' </summary>
        <DisplayName("Poznámka")> _
        <Delayed("PoznamkaData"), Size(SizeAttribute.Unlimited)> _
        Public Property Poznamka() As String
            Get
                Return PoznamkaData.Value
            End Get
            Set(ByVal value As String)
                PoznamkaData.Value = value
            End Set
        End Property
        ''' <summary>
        ''' Delayed("PoznamkaData") refers to this field by name, so renaming it requires renaming
        ''' the attribute argument too. The initializer runs in both constructors, so the holder
        ''' exists before any read.
        ''' </summary>
        Private PoznamkaData As New XPDelayedProperty

        ''' <summary>
        ''' The alias "[Kontakt]" returns the same object as Kontakt under a second name, which
        ''' criteria and sorting can use. Option Strict Off converts the Object result.
        ''' </summary>
        <PersistentAlias("[Kontakt]")> _
        Public ReadOnly Property Organizacia() As Organizacia
            Get
                Return EvaluateAlias("Organizacia")
            End Get
        End Property

        Private _Produkt As Zariadenie
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        <DisplayName("Zariadenie")> _
        Public Property Produkt() As Zariadenie
            Get
                Return _Produkt
            End Get
            Set(ByVal Value As Zariadenie)
                SetPropertyValue("Produkt", _Produkt, Value)
            End Set
        End Property

        Private _Prevadzka As Prevadzka
        <Association("Prevadzka-Projekty", GetType(Prevadzka))> _
        Public Property Prevadzka() As Prevadzka
            Get
                Return _Prevadzka
            End Get
            Set(ByVal value As Prevadzka)
                SetPropertyValue("Prevadzka", _Prevadzka, value)
            End Set
        End Property

        ''' <summary>
        ''' Days from the deadline's date to today. Subtracting TimeOfDay moves the deadline to
        ''' midnight, and Today is already midnight, so TotalDays is a whole number. For example,
        ''' today the 10th and a deadline of the 7th at 15:30 gives 10th − 7th 00:00 = 3. A deadline
        ''' in the future gives a negative count, and an unset deadline gives the day count since
        ''' year 1.
        ''' </summary>
        <ShowInGrid()> _
        <DisplayName("Omeškanie")> _
        Public ReadOnly Property Omeskanie() As Integer
            Get
                Return (Today - (TerminDokoncenia - TerminDokoncenia.TimeOfDay)).TotalDays
            End Get
        End Property

        ''' <summary>
        ''' Aggregated tells XPO that these SuvisiacaOrganizacia rows belong to the project and are
        ''' deleted with it. The association name matches the one on SuvisiacaOrganizacia.Projekt.
        ''' The CType cast requires GetCollection to return an XPCollectionSun, and throws
        ''' InvalidCastException otherwise.
        ''' </summary>
        <Aggregated, Association("SuvisiaceOrganizacie", GetType(SuvisiacaOrganizacia))> _
        Public ReadOnly Property SuvisiaceOrganizacie() As XPCollectionSun
            Get
                Return CType(GetCollection("SuvisiaceOrganizacie"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' Ulohy, Opravnenia, Aktivity and Prilohy follow the same pattern. Each is aggregated,
        ''' each is keyed by its own association name that the child class's reference must repeat,
        ''' and each is cast to XPCollectionSun.
        ''' </summary>
        <Aggregated, Association("Projekt-Uloha", GetType(Uloha))> _
        Public ReadOnly Property Ulohy() As XPCollectionSun
            Get
                Return CType(GetCollection("Ulohy"), XPCollectionSun)
            End Get
        End Property

        <Aggregated, Association("Projekt-Opravnenie", GetType(Opravnenie))> _
        Public ReadOnly Property Opravnenia As XPCollectionSun
            Get
                Return CType(GetCollection("Opravnenia"), XPCollectionSun)
            End Get
        End Property

        <Aggregated, Association("Projekt-Aktivita", GetType(Aktivita))> _
        Public ReadOnly Property Aktivity() As XPCollectionSun
            Get
                Return CType(GetCollection("Aktivity"), XPCollectionSun)
            End Get
        End Property

        <Aggregated, Association("Projekt-Prilohy", GetType(Priloha))> _
        Public ReadOnly Property Prilohy() As XPCollectionSun
            Get
                Return CType(GetCollection("Prilohy"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' Builds a fresh, unsorted collection on every read, which queries Priloha rows linked to
        ''' this project by any of four paths: directly, through a task, through the history of one
        ''' of its tasks, or through a history row tied to the project. The same Oid is bound to all
        ''' four placeholders. Because the collection is not association-backed, adding to it does
        ''' not link an attachment to the project.
        ''' </summary>
        Public ReadOnly Property VsetkyPrilohy() As XPCollectionSun
            Get
                Return New XPCollectionSun(Session, GetType(Priloha), CriteriaOperator.Parse("Projekt.Oid = ? or Uloha.Projekt.Oid = ? or HistoriaUlohy.Uloha.Projekt.Oid = ? or HistoriaUlohy.Projekt.Oid = ?", Oid, Oid, Oid, Oid), New SortProperty() {})
            End Get
        End Property

        ''' <summary>
        ''' Unlike its sibling collections, this one is returned as the plain XPCollection that
        ''' GetCollection gives, without a cast. Its items pair with SuvisiaciProjekt.Projekt
        ''' through the shared association name.
        ''' </summary>
        <Aggregated, Association("SuvisiaceProjekty", GetType(SuvisiaciProjekt))> _
        Public ReadOnly Property SuvisiaceProjekty As XPCollection
            Get
                Return GetCollection("SuvisiaceProjekty")
            End Get
        End Property

        ''' <summary>
        ''' XPO runs AfterConstruction only for objects created in code, not for ones loaded from
        ''' the database, so these defaults never overwrite stored values. The base call comes first
        ''' so that its setup precedes these assignments.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            DatumVytvorenia = Today
            Priorita = EnumPriorita.Normálna
        End Sub

        ''' <summary>
        ''' Joins the project number and description, e.g. "P-12" and "Web" give "P-12, Web".
        ''' String.Format renders Nothing as empty text, so an unnumbered project gives ", Web".
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return String.Format("{0}, {1}", CisloProjektu, Popis)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Lookup of states for related-organization rows, which SuvisiacaOrganizacia.Stav references.
    ''' It keeps only a name of up to 30 characters.
    ''' </summary>
    Public Class SuvisiaciStavProjektu
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub


        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _nazov As String
        <DisplayName("Názov")> _
        <Size(30)> _
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Nazov() As String
            Get
                Return _nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _nazov, value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property

        ''' <summary>
        ''' The Fields instance is created on the first read and the same object is returned
        ''' afterwards. It provides typed OperandProperty members for building criteria on this
        ''' class.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Each member builds a new OperandProperty from GetNestedName with the property's name, so
        ''' criteria can refer to fields without string literals.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            ''' <summary>
            ''' The overload with a property name serves nested paths.
            ''' PodKategoriaProjektu.FieldsClass.KategoriaAktivity uses this pattern to reach into
            ''' the related class.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public Overloads ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' One related-organization entry of a project, made of the organization, a 50-character note,
    ''' a state and a date. It is owned by the Projekt through the aggregated SuvisiaceOrganizacie
    ''' collection.
    ''' </summary>
    Public Class SuvisiacaOrganizacia
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _organizacia As Organizacia
        Public Property Organizacia() As Organizacia
            Get
                Return _organizacia
            End Get
            Set(value As Organizacia)
                SetPropertyValue("Organizacia", _organizacia, value)
            End Set
        End Property

        Private _popis As String
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <DisplayName("Popis")> _
        <Size(50)> _
        Public Property Popis() As String
            Get
                Return _popis
            End Get
            Set(value As String)
                SetPropertyValue("Popis", _popis, value)
            End Set
        End Property

        ''' <summary>
        ''' Calls the generic SetPropertyValue with an explicit type. It stores the value the same
        ''' way as the untyped calls elsewhere.
        ''' </summary>
        Private _stav As SuvisiaciStavProjektu
        Public Property Stav() As SuvisiaciStavProjektu
            Get
                Return _stav
            End Get
            Set(ByVal value As SuvisiaciStavProjektu)
                SetPropertyValue(Of SuvisiaciStavProjektu)("Stav", _stav, value)
            End Set
        End Property

        Private _datum As Date
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <DisplayName("Dátum")> _
        Public Property Datum() As Date
            Get
                Return _datum
            End Get
            Set(value As Date)
                SetPropertyValue("Datum", _datum, value)
            End Set
        End Property


        ''' <summary>
        ''' A public field rather than a property. The association name "SuvisiaceOrganizacie" is
        ''' what pairs this field with Projekt.SuvisiaceOrganizacie, and XPO persists it as the
        ''' owner reference.
        ''' </summary>
        <Association("SuvisiaceOrganizacie", GetType(Projekt))> _
        Public Projekt As Projekt

        Public Overrides ReadOnly Property LogString As String
            Get
                Return Popis
            End Get
        End Property
    End Class

    ''' <summary>
    ''' All of its persistent members are public fields. Assignments to them do not pass through
    ''' SetPropertyValue, as the properties of the other classes do.
    ''' </summary>
    Public Class SuvisiaciProjekt
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        <Key(AutoGenerate:=True)> Public Oid As Guid

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <Size(30)> _
        <DisplayName("Popis")> _
        Public Popis As String

        ''' <summary>
        ''' The owning project. The association name must stay equal to the one on
        ''' Projekt.SuvisiaceProjekty.
        ''' </summary>
        <Association("SuvisiaceProjekty", GetType(Projekt))> _
        <ShowInGrid()> _
        Public Projekt As Projekt

        Public Overrides ReadOnly Property LogString As String
            Get
                Return Popis
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Project category lookup that owns its subcategories. Projekt.Kategoria references it.
    ''' </summary>
    Public Class KategoriaProjektu
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Nazov As String
        <Size(30)> _
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <DisplayName("Názov")> _
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        ''' <summary>
        ''' Aggregated, so a category's PodKategoriaProjektu rows belong to it and are deleted with
        ''' it. They link back through PodKategoriaProjektu.KategoriaAktivity under the shared
        ''' association name.
        ''' </summary>
        <Aggregated(), Association("KategoriaProjektu-PodKategoria", GetType(PodKategoriaProjektu))> _
        Public ReadOnly Property PodKategoria As XPCollectionSun
            Get
                Return CType(GetCollection("PodKategoria"), XPCollectionSun)
            End Get
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property

        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            ''' <summary>
            ''' Returns a plain operand for the collection rather than a nested FieldsClass. Paths
            ''' built from here cannot continue into subcategory members.
            ''' </summary>
            Public ReadOnly Property PodKategoria As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PodKategoria"))
                End Get
            End Property
            Public Overloads ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Subcategory lookup. Each row belongs to one KategoriaProjektu through KategoriaAktivity, and
    ''' Projekt.PodKategoria references it.
    ''' </summary>
    Public Class PodKategoriaProjektu
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' The back reference to the owning category. Its association name matches
        ''' KategoriaProjektu.PodKategoria, which lets XPO keep both sides together.
        ''' </summary>
        Private _KategoriaAktivity As KategoriaProjektu
        <Association("KategoriaProjektu-PodKategoria", GetType(Organizacia))> _
        Public Property KategoriaAktivity() As KategoriaProjektu
            Get
                Return _KategoriaAktivity
            End Get
            Set(ByVal value As KategoriaProjektu)
                SetPropertyValue("KategoriaAktivity", _KategoriaAktivity, value)
            End Set
        End Property

        Private _Nazov As String
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <Size(30)> _
        <DisplayName("Názov")> _
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property

        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            ''' <summary>
            ''' Returns the category's FieldsClass seeded with this property's nested name. Members
            ''' such as .Nazov then build paths that go through KategoriaAktivity instead of ending
            ''' at it.
            ''' </summary>
            Public ReadOnly Property KategoriaAktivity As KategoriaProjektu.FieldsClass
                Get
                    Return New KategoriaProjektu.FieldsClass(GetNestedName("KategoriaAktivity"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public Overloads ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Project state lookup with a numeric code, a name, a description and a Pevne flag. It is
    ''' referenced by Projekt.Stav.
    ''' </summary>
    Public Class StavProjektu
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' A numeric code, separate from the Guid key. It is shown first in LogString.
        ''' </summary>
        Private _StavID As Integer
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        <Size(2)> _
        <DisplayName("Kód")> _
        Public Property StavID() As Integer
            Get
                Return _StavID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("StavID", _StavID, value)
            End Set
        End Property

        Private _Stav As String
        <DisplayName("Stav")> _
        <Size(25)> _
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Stav() As String
            Get
                Return _Stav
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Stav", _Stav, value)
            End Set
        End Property

        Private _Popis As String
        <Size(30)> _
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Popis", _Popis, value)
            End Set
        End Property

        ''' <summary>
        ''' Starts False for every new state, through both the field initializer and the default of
        ''' Boolean.
        ''' </summary>
        Private _Pevne As Boolean = False
        <EditCiselnik(False)> _
        Public Property Pevne() As Boolean
            Get
                Return _Pevne
            End Get
            Set(ByVal Value As Boolean)
                SetPropertyValue("Pevne", _Pevne, Value)
            End Set
        End Property

        Protected Overrides Sub OnDeleting()
            If Pevne Then
            End If
            MyBase.OnDeleting()
        End Sub

        ''' <summary>
        ''' Code and name joined, e.g. StavID 3 and Stav "Open" give "3, Open". A Stav of Nothing
        ''' concatenates as empty text, giving "3, ".
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return StavID.ToString() + ", " + Stav
            End Get
        End Property
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property StavID As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("StavID"))
                End Get
            End Property
            Public ReadOnly Property Stav As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Stav"))
                End Get
            End Property
            Public ReadOnly Property Popis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Popis"))
                End Get
            End Property
            Public ReadOnly Property Pevne As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Pevne"))
                End Get
            End Property
            Public Overloads ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Accounting-state lookup holding only a name of up to 25 characters, referenced by
    ''' Projekt.StavUctovny.
    ''' </summary>
    Public Class StavUctovny
        Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        <Key(AutoGenerate:=True)> Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Nazov As String
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <DisplayName("Názov")> _
        <Size(25)> _
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing when no name has been set, unlike Projekt.LogString, which always yields
        ''' at least the separator.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
        Private Shared _Fields As FieldsClass
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public Overloads ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
    End Class

End Namespace
