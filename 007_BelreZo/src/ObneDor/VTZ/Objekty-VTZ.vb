Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO

Namespace BelreZo.ObneDor.VTZ
    #Region "Prehliadky"

    ''' <summary>
    ''' Inspection record for one piece of equipment. The equipment is held in whichever typed
    ''' association field matches its class. GetZariadenie and TypZariadenia read these fields, and
    ''' when several are set, the first one in their checking order wins.
    ''' </summary>
    Public Class Prehliadka : Inherits XPObjectObneDor
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Binds the object to the XPO session that loads and saves it. XPO uses this constructor
        ''' when it materializes rows from storage.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "Obycajne"
        ''' <summary>
        ''' Primary key. Key(True) lets XPO generate the Guid itself, so callers never assign it.
        ''' </summary>
        <Persistent(), Key(True)>
        Public Oid As Guid

        <Persistent, Size(50), ShowInGrid, DisplayName("Druh")>
        Public Druh As String = ""

        ''' <summary>
        ''' Free-text performer name, kept separately from the Vykonal lookup reference below.
        ''' </summary>
        <Persistent, Size(40), ShowInGrid, DisplayName("Vykonávateľ")>
        Public Vykonavatel As String = ""

        ''' <summary>
        ''' Reference to a KtoVykonal lookup row, whose Meno column is what identifies the
        ''' performer.
        ''' </summary>
        <Size(40)>
        <Persistent, DisplayName("Meno vykonávateľa"), ShowInGrid>
        Public Vykonal As KtoVykonal

        ''' <summary>
        ''' DatumPlan and DatumSkut carry no Persistent attribute, but as public fields of a
        ''' persistent class they are still mapped to columns.
        ''' </summary>
        <ShowInGrid, DisplayName("Plán")>
        Public DatumPlan As Date

        <ShowInGrid, DisplayName("Skutočnosť")>
        Public DatumSkut As Date


        <Persistent, DisplayName("Číslo rev.správy"), Size(20), ShowInGrid()>
        Public CisloRevSpravy As String = ""

        ''' <summary>
        ''' Reference to a StavZariadenia lookup row, whose Posudok text describes the equipment
        ''' condition.
        ''' </summary>
        <Persistent, Size(20), ShowInGrid, DisplayName("Stav")>
        Public Stav As StavZariadenia

        ''' <summary>
        ''' New inspections start with zero defects until a value is entered.
        ''' </summary>
        <Persistent, ShowInGrid, DisplayName("Počet závad")>
        Public PocetZavad As Integer = 0

        <Persistent, ShowInGrid, DisplayName("Odstránené")>
        Public DatumOdstranenia As Date


        <Persistent, Size(30), DisplayName("Odstránil"), ShowInGrid>
        Public Odstranil As String = ""
#End Region

#Region "Asociacia Prehliadka"
        ''' <summary>
        ''' Each association name must match, character for character, the name used on the
        ''' collection end in the equipment class. Otherwise XPO cannot pair the two ends.
        ''' </summary>
        <Association("ZariadenieNezaradene-Prehliadka", GetType(ZariadenieNezaradene))>
        Public ZariadenieNezaradene As ZariadenieNezaradene

        <Association("ZariadenieElektricke-Prehliadka", GetType(ZariadenieElektricke))>
        Public ZariadenieElektricke As ZariadenieElektricke

        <Association("ZariadenieTlakove-Prehliadka", GetType(ZariadenieTlakove))>
        Public ZariadenieTlakove As ZariadenieTlakove

        ''' <summary>
        ''' The field type ZariadeniePHP decides which table this reference points to.
        ''' </summary>
        <Association("ZariadeniePHP-Prehliadka", GetType(ZariadenieTlakove))>
        Public ZariadeniePHP As ZariadeniePHP

        <Association("ZariadeniePlynove-Prehliadka", GetType(ZariadeniePlynove))>
        Public ZariadeniePlynove As ZariadeniePlynove

        <Association("ZariadenieZdvihacie-Prehliadka", GetType(ZariadenieZdvihacie))>
        Public ZariadenieZvihacie As ZariadenieZdvihacie

        <Association("ZariadenieDraha-Prehliadka", GetType(ZariadenieDraha))>
        Public ZariadenieDraha As ZariadenieDraha

#End Region

#Region "List Prehliadky"

        ''' <summary>
        ''' Returns the linked equipment by testing the references in this order: Draha, Elektricke,
        ''' Plynove, Tlakove, PHP, Zvihacie, Nezaradene. For example, an inspection with only
        ''' ZariadenieTlakove set returns that object. If no reference is set, control falls off the
        ''' end, and VB returns Nothing for the reference type.
        ''' </summary>
        Public Function GetZariadenie() As Zariadenie
            If Not ZariadenieDraha Is Nothing Then Return ZariadenieDraha

            If Not ZariadenieElektricke Is Nothing Then Return ZariadenieElektricke

            If Not ZariadeniePlynove Is Nothing Then Return ZariadeniePlynove

            If Not ZariadenieTlakove Is Nothing Then Return ZariadenieTlakove

            If Not ZariadeniePHP Is Nothing Then Return ZariadeniePHP

            If Not ZariadenieZvihacie Is Nothing Then Return ZariadenieZvihacie

            If Not ZariadenieNezaradene Is Nothing Then Return ZariadenieNezaradene

        End Function

        ''' <summary>
        ''' Read-only grid column that delegates to GetZariadenie, so it shows the same object the
        ''' method resolves.
        ''' </summary>
        <ShowInGrid, DisplayName("Zariadenie")>
        Public ReadOnly Property Zariadenie As Zariadenie
            Get
                Return GetZariadenie()
            End Get
        End Property

        ''' <summary>
        ''' Gives the equipment kind as display text. It tests the references in exactly the order
        ''' GetZariadenie uses, so the label always matches the object returned. It yields an empty
        ''' string when no reference is set. Any change in order or branches must be made in both
        ''' places.
        ''' </summary>
        <Size(12)>
        <ShowInGrid, DisplayName("TypZariadenia")>
        Public ReadOnly Property TypZariadenia() As String
            Get
                If Not ZariadenieDraha Is Nothing Then Return "Dráha"

                If Not ZariadenieElektricke Is Nothing Then Return "Elektrické"

                If Not ZariadeniePlynove Is Nothing Then Return "Plynové"

                If Not ZariadenieTlakove Is Nothing Then Return "Tlakové"

                If Not ZariadeniePHP Is Nothing Then Return "PHP"

                If Not ZariadenieZvihacie Is Nothing Then Return "Zdvíhacie"

                If Not ZariadenieNezaradene Is Nothing Then Return "Nezaradené"

                Return ""

            End Get
        End Property

        ''' <summary>
        ''' Aggregated child collection, so deleting the inspection also deletes its attachments.
        ''' GetCollection looks the list up by property name, so the string must match the property
        ''' name.
        ''' </summary>
        <Association("Prehliadka-Prilohy", GetType(Priloha)), Aggregated>
        Public ReadOnly Property Prilohy As XPCollectionSun
            Get
                Return CType(GetCollection("Prilohy"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' Aggregated image collection on the Prehliadka-Obrazky association. Its lifetime follows
        ''' the inspection, just as Prilohy does.
        ''' </summary>
        <Association("Prehliadka-Obrazky", GetType(Obrazok)), Aggregated>
        Public ReadOnly Property Obrazky As XPCollectionSun
            Get
                Return CType(GetCollection("Obrazky"), XPCollectionSun)
            End Get
        End Property

#End Region

#Region "FIELDS"

        ''' <summary>
        ''' Cached instance behind the shared Fields property, created on the first read.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Entry point for typed criteria, for example Prehliadka.Fields.DatumPlan. It builds the
        ''' root FieldsClass once and hands the same instance back on every later call.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property

        ''' <summary>
        ''' Each member returns a new operand whose name GetNestedName prefixes with this instance's
        ''' path. On the root instance, DatumPlan yields "DatumPlan". When reached through
        ''' Priloha.Fields.Prehliadka, it yields "Prehliadka.DatumPlan", which lets criteria
        ''' traverse the reference.
        ''' </summary>
        Public Class FieldsClass : Inherits PersistentBase.FieldsClass
            Public Sub New()

            End Sub
            ''' <summary>
            ''' Stores propertyName as the path prefix used by GetNestedName for every member below.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Gives nested access into equipment members through the computed Zariadenie property.
            ''' The result is typed as the base Zariadenie.FieldsClass.
            ''' </summary>
            Public ReadOnly Property Zariadenie As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("Zariadenie"))
                End Get
            End Property
            Public ReadOnly Property TypZariadenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TypZariadenia"))
                End Get
            End Property
            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            ''' <summary>
            ''' Vykonal and Stav are references, so they return a generic FieldsClass. Further
            ''' nested names can then be built from them.
            ''' </summary>
            Public ReadOnly Property Vykonal As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Vykonal"))
                End Get
            End Property
            Public ReadOnly Property DatumPlan As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumPlan"))
                End Get
            End Property
            Public ReadOnly Property DatumSkut As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumSkut"))
                End Get
            End Property
            Public ReadOnly Property Stav As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Stav"))
                End Get
            End Property

            Public ReadOnly Property DatumOdstranenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumOdstranenia"))
                End Get
            End Property

            Public ReadOnly Property ZariadenieNezaradene As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieNezaradene"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieElektricke As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieElektricke"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieTlakove As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieTlakove"))
                End Get
            End Property

            ''' <summary>
            ''' Unlike the other equipment references, this one uses ZariadeniePHP's own
            ''' FieldsClass, so criteria can reach members specific to that class.
            ''' </summary>
            Public ReadOnly Property ZariadeniePHP As ZariadeniePHP.FieldsClass
                Get
                    Return New ZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
                End Get
            End Property

            Public ReadOnly Property ZariadeniePlynove As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadeniePlynove"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieZvihacie As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieZvihacie"))
                End Get
            End Property

            Public ReadOnly Property ZariadenieDraha As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieDraha"))
                End Get
            End Property

            ''' <summary>
            ''' Operand for the Prilohy collection. It can serve as the target of collection
            ''' criteria, such as existence or count checks.
            ''' </summary>
            Public ReadOnly Property Prilohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Prilohy"))
                End Get
            End Property
            Public ReadOnly Property Obrazky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Obrazky"))
                End Get
            End Property
        End Class
#End Region

    End Class

    ''' <summary>
    ''' Lookup row for an equipment condition. Prehliadka.Stav points to it, and its only data
    ''' besides the key is the Posudok text.
    ''' </summary>
    Public Class StavZariadenia : Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Called when the object is loaded from storage. Any code added here would also run on
        ''' every load.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here.
        End Sub

#Region "Obycajne"    
        <Key(True)>
        Public Oid As Guid

        <Size(50), ShowInGrid(), DisplayName("Posudok")>
        Public Posudok As String = ""
#End Region


    End Class

    ''' <summary>
    ''' Lookup row of performer names, referenced by Prehliadka.Vykonal.
    ''' </summary>
    Public Class KtoVykonal : Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here.
        End Sub

#Region "Obycajne"
        <Key(True)>
        Public Oid As Guid

        <Size(30), ShowInGrid(), DisplayName("Meno")>
        Public Meno As String = ""
#End Region

    End Class
#End Region

#Region "PREVADZKA"
    ''' <summary>
    ''' Prevadzka vo VTZ
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Prevadzka : Inherits XPObjectObneDor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "Obycajne"
        ''' <summary>
        ''' Owning organization, the single-object end of the Kontakt-Prevadzka association.
        ''' </summary>
        <Association("Kontakt-Prevadzka")>
        Public Kontakt As Organizacia

        ''' <summary>
        ''' Key with named autoGenerate:=True, equivalent to Key(True) on the other classes.
        ''' </summary>
        <Key(autoGenerate:=True)>
        Public Oid As Guid

        <Size(50), DisplayName("Názov")>
        <ShowInGrid()>
        Public Nazov As String

        ''' <summary>
        ''' ShowInGrid(False) keeps the site identifier out of grid columns, even though LogString
        ''' uses it.
        ''' </summary>
        <DisplayName("ID prevádzky"), Size(20)>
        <ShowInGrid(False)>
        Public IdPrevadzky As String

        <Size(20), DisplayName("Skr.názov")>
        <ShowInGrid>
        Public SkratenyNazov As String

        ''' <summary>
        ''' Three independent category references, each with its own lookup type.
        ''' </summary>
        <DisplayName("Kat1")>
        Public Kategoria1 As KategoriaKontaktu1
        <DisplayName("Kat2")>
        Public Kategoria2 As KategoriaKontaktu2
        <DisplayName("Kat3")>
        Public Kategoria3 As KategoriaKontaktu3

        ''' <summary>
        ''' Persisted as a plain reference even without attributes, because it is a public field of
        ''' a persistent class.
        ''' </summary>
        Public Stav As StavKontaktu

        <DisplayName("Dôležitosť")>
        Public Dolezitost As DolezitostKontaktu
        ''' <summary>
        ''' Assigned user, written with a fully qualified name so the namespace is resolved from the
        ''' global root.
        ''' </summary>
        <DisplayName("Priradený")>
        Public Priradeny As Global.BelreZo.ObneDor.System.Uzivatel
        ''' <summary>
        ''' Second Organizacia reference with no association, so it has no back-collection on the
        ''' organization side.
        ''' </summary>
        Public Partner As Organizacia

        ''' <summary>
        ''' Telefon, Mobil, Fax and Mail each point to a single KomunikacneCislo object. This is
        ''' separate from the KomunikacnyZoznam collection.
        ''' </summary>
        <DisplayName("Telefón")>
        Public Telefon As KomunikacneCislo
        Public Mobil As KomunikacneCislo
        Public Fax As KomunikacneCislo
        Public Mail As KomunikacneCislo
        ''' <summary>
        ''' Stored, but shown in grids only as a hidden column that the user can enable.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Web As String


        ''' <summary>
        ''' Size(-1) maps the note to an unlimited-length text column.
        ''' </summary>
        <Size(-1), DisplayName("Poznámka")>
        Public Poznamka As String

        ''' <summary>
        ''' Single selected addresses, next to the full Adresy collection below.
        ''' </summary>
        <DisplayName("Pošt.adresa")>
        Public PostovaAdresa As Adresa
        <DisplayName("Fakt.adresa")>
        Public FakturacnaAdresa As Adresa
        <DisplayName("Hl.osoba")>
        Public HlavnaOsoba As Osoba

#End Region
#Region "List CONTACT"

        ''' <summary>
        ''' Each list below is an aggregated association collection. Children are deleted with the
        ''' site, and each property name must match the string passed to GetCollection.
        ''' </summary>
        <Association("Prevadzka-Projekty", GetType(Projekt)), Aggregated>
        Public ReadOnly Property Projekty As XPCollectionSun
            Get
                Return CType(GetCollection("Projekty"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Uloha", GetType(Uloha)), Aggregated>
        Public ReadOnly Property Ulohy As XPCollectionSun
            Get
                Return CType(GetCollection("Ulohy"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Aktivita", GetType(Aktivita)), Aggregated>
        Public ReadOnly Property Aktivity As XPCollectionSun
            Get
                Return CType(GetCollection("Aktivity"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Prilohy", GetType(Priloha)), Aggregated>
        Public ReadOnly Property Prilohy As XPCollectionSun
            Get
                Return CType(GetCollection("Prilohy"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Poznamka", GetType(Poznamka)), Aggregated>
        Public ReadOnly Property Poznamky As XPCollectionSun
            Get
                Return CType(GetCollection("Poznamky"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Osoby", GetType(Osoba)), Aggregated>
        Public ReadOnly Property Osoby As XPCollectionSun
            Get
                Return CType(GetCollection("Osoby"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Komunikacia", GetType(KomunikacneCislo)), Aggregated>
        Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
            Get
                Return CType(GetCollection("KomunikacnyZoznam"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Adresa", GetType(Adresa)), Aggregated>
        Public ReadOnly Property Adresy As XPCollectionSun
            Get
                Return CType(GetCollection("Adresy"), XPCollectionSun)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Text used for logging, for example "P01, Sklad" for IdPrevadzky "P01" and Nazov "Sklad".
        ''' VB string + treats a Nothing operand as empty, so a missing identifier gives ", Sklad".
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return IdPrevadzky + ", " + Nazov
            End Get
        End Property


    End Class
#End Region

#Region "Objekty PRILOHA"
    ''' <summary>
    '''  Objekt prilohy 
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Priloha : Inherits XPObjectObneDor

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
        ''' <summary>
        ''' Parameterless constructor used when the attachment is created without an explicit
        ''' session.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "Obycajne"
        ''' <summary>
        ''' Primary key generated by XPO.
        ''' </summary>
        <Key(True)>
        Public Oid As Guid

        ''' <summary>
        ''' The single-object end of each owner association. Each name matches the collection
        ''' declared on the owner, for example Prehliadka.Prilohy with "Prehliadka-Prilohy". An
        ''' attachment is normally filed under one of these owners.
        ''' </summary>
        <Association("Prehliadka-Prilohy")>
        Public Prehliadka As Prehliadka
        <Association("ZariadenieNezaradene-Prilohy")>
        Public ZariadenieNezaradene As ZariadenieNezaradene
        <Association("ZariadeniePlynove-Prilohy")>
        Public ZariadeniePlynove As ZariadeniePlynove
        <Association("ZariadenieTlakove-Prilohy")>
        Public ZariadenieTlakove As ZariadenieTlakove
        <Association("ZariadeniePHP-Prilohy")>
        Public ZariadeniePHP As ZariadeniePHP
        <Association("ZariadenieZdvihacie-Prilohy")>
        Public ZariadenieZdvihacie As ZariadenieZdvihacie
        <Association("ZariadenieDraha-Prilohy")>
        Public ZariadenieDraha As ZariadenieDraha
        <Association("ZariadenieElektricke-Prilohy")>
        Public ZariadenieElektricke As ZariadenieElektricke

        <Association("Kontakt-Prilohy")>
        Public Kontakt As Organizacia
        <Association("Prevadzka-Prilohy")>
        Public Prevadzka As Prevadzka
        <Association("Osoba-Prilohy")>
        Public Osoba As Osoba
        <Association("Projekt-Prilohy")>
        Public Projekt As Projekt
        <Association("Uloha-Prilohy")>
        Public Uloha As Uloha
        ''' <summary>
        ''' The association is named for task history, but the field type is Aktivita.
        ''' </summary>
        <Association("HistoriaUlohy-Prilohy")>
        Public HistoriaUlohy As Aktivita
        <Association("Produkt-Prilohy")>
        Public Produkt As Produkt
        <Association("Posta-Prilohy")>
        Public Posta As Posta

        ''' <summary>
        ''' Stored file name. OnSaving shortens it to 99 characters when it exceeds 100.
        ''' </summary>
        <ShowInGrid, DisplayName("Názov súboru")>
        Public NazovSuboru As String

        <ShowInGrid, DisplayName("Popis")>
        Public Popis As String

        ''' <summary>
        ''' Change time and add time. Both are hidden grid columns that can be turned on.
        ''' </summary>
        <DisplayName("Dátum zmeny")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public DatumUlozenia As Date

        <DisplayName("Dátum pridania")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public DatumPridania As Date


        ''' <summary>
        ''' Raw size in bytes. VelkostFormat turns it into display text.
        ''' </summary>
        <DisplayName("Veľkosť v B")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Velkost As Long

        ''' <summary>
        ''' Source path of the file, limited to 255 characters.
        ''' </summary>
        <DisplayName("Pôvodná cesta"), Size(255)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public PovodnaCesta As String

        <DisplayName("Prípona"), Size(10)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Pripona As String

        ''' <summary>
        ''' Hash stored as text with the default column size, because there is no Size attribute.
        ''' </summary>
        Public HashCode As String

        ''' <summary>
        ''' Non-persistent display value that exists only on the in-memory instance.
        ''' </summary>
        <DisplayName("Editovaný"), Size(255)>
        <NonPersistent>
        Public Editovany As String

        ''' <summary>
        ''' Holder for the delayed Data property, so the file bytes are not loaded together with the
        ''' rest of the row.
        ''' </summary>
        Private _data As New DevExpress.Xpo.XPDelayedProperty
        ''' <summary>
        ''' DelayedAttribute ties Data to the _data holder. XPO fetches the bytes only when the
        ''' getter first runs, so listing attachments stays cheap until content is needed.
        ''' </summary>
        <DelayedAttribute("_data")>
        Public Property Data() As Byte()
            Get
                Return _data.Value
            End Get
            Set(ByVal value As Byte())
                _data.Value = value
            End Set
        End Property

#End Region
#Region "LIST PRILOHA"

        ''' <summary>
        ''' Computed, non-persistent size text, produced by passing Velkost to
        ''' GlobalData.Retazce.VratBajty.
        ''' </summary>
        <NonPersistent, ShowInGrid, DisplayName("Veľkosť")>
        Public ReadOnly Property VelkostFormat As String
            Get
                Return GlobalData.Retazce.VratBajty(Velkost)
            End Get
        End Property

        ''' <summary>
        ''' Private backing field for Dokument. It is only written through SetPropertyValue.
        ''' </summary>
        Private _dokument As Boolean
        Public Property Dokument As Boolean
            Get
                Return _dokument
            End Get
            Set(ByVal value As Boolean)
                ' SetPropertyValue assigns the field and raises XPO change notification, so the
                ' object is marked modified and saved with the new value.
                SetPropertyValue(Of Boolean)("Dokument", _dokument, value)
            End Set
        End Property

        ''' <summary>
        ''' File type description derived from Pripona. It is computed on every read and never
        ''' stored.
        ''' </summary>
        <NonPersistent, DisplayName("Typ súboru"), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ReadOnly Property Typ As String
            Get
                Return GlobalData.Subory.SuborTyp(Pripona)
            End Get
        End Property

        ''' <summary>
        ''' In-memory handle to an operating-system process. It is not persisted.
        ''' </summary>
        <NonPersistent>
        Public Proces As Process

        ''' <summary>
        ''' Icon chosen from Pripona by GlobalData.Subory.TypSuboruIkona on every read.
        ''' </summary>
        <NonPersistent, DisplayName("Ikona"), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ReadOnly Property Ikona As Bitmap
            Get
                Return GlobalData.Subory.TypSuboruIkona(Pripona)
            End Get
        End Property


#End Region

        ''' <summary>
        ''' Log text is just the file name.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return NazovSuboru
            End Get
        End Property

        ''' <summary>
        ''' Runs before XPO writes the object. It keeps NazovSuboru within 100 characters while
        ''' preserving the extension. NazovSuboru must be a non-Nothing, path-legal string, because
        ''' FileInfo is built from it first.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            Dim fix As FileInfo = New FileInfo(NazovSuboru)
            ' Names of 100 characters or fewer are left untouched. Only longer ones are rebuilt
            ' from the FileInfo parts.
            If NazovSuboru.Length > 100 Then
                ' Keeps the start of the bare file name and appends the extension, giving at most
                ' 99 characters. For a 130-character name ending in ".pdf", Left takes 95
                ' characters, and adding ".pdf" gives 99. Any directory part is dropped, because
                ' fix.Name contains only the file name.
                NazovSuboru = Left(fix.Name, 99 - fix.Extension.Length) + fix.Extension
            End If
            fix = Nothing
            ' Base processing runs after the trim, so it sees the final name.
            MyBase.OnSaving()
        End Sub

#Region "FIELDS"

        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shared criteria entry point for attachments, created once on the first read and reused.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property

        Public Class FieldsClass : Inherits PersistentBase.FieldsClass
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
            ''' Returns Prehliadka's own FieldsClass, so paths such as
            ''' Priloha.Fields.Prehliadka.DatumPlan become "Prehliadka.DatumPlan" in criteria.
            ''' </summary>
            Public ReadOnly Property Prehliadka As Prehliadka.FieldsClass
                Get
                    Return New Prehliadka.FieldsClass(GetNestedName("Prehliadka"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieNezaradene As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieNezaradene"))
                End Get
            End Property
            Public ReadOnly Property ZariadeniePlynove As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadeniePlynove"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieTlakove As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieTlakove"))
                End Get
            End Property

            Public ReadOnly Property ZariadeniePHP As ZariadeniePHP.FieldsClass
                Get
                    Return New ZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
                End Get
            End Property

            Public ReadOnly Property ZariadenieZdvihacie As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
                End Get
            End Property

            Public ReadOnly Property ZariadenieDraha As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieDraha"))
                End Get
            End Property
            Public ReadOnly Property ZariadenieElektricke As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieElektricke"))
                End Get
            End Property

            ''' <summary>
            ''' Owners without a typed FieldsClass here return the generic base class. Nested names
            ''' can still be built from the returned path.
            ''' </summary>
            Public ReadOnly Property Kontakt As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Kontakt"))
                End Get
            End Property
            Public ReadOnly Property Prevadzka As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Prevadzka"))
                End Get
            End Property
            Public ReadOnly Property Osoba As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Osoba"))
                End Get
            End Property
            Public ReadOnly Property Projekt As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Projekt"))
                End Get
            End Property
            Public ReadOnly Property Uloha As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Uloha"))
                End Get
            End Property
            Public ReadOnly Property HistoriaUlohy As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("HistoriaUlohy"))
                End Get
            End Property
            Public ReadOnly Property Produkt As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Produkt"))
                End Get
            End Property
            Public ReadOnly Property Posta As PersistentBase.FieldsClass
                Get
                    Return New PersistentBase.FieldsClass(GetNestedName("Posta"))
                End Get
            End Property
            Public ReadOnly Property NazovSuboru As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("NazovSuboru"))
                End Get
            End Property
            Public ReadOnly Property Popis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Popis"))
                End Get
            End Property
            ''' <summary>
            ''' Operand for the delayed Data member, so criteria can refer to it by name.
            ''' </summary>
            Public ReadOnly Property Data As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Data"))
                End Get
            End Property
            Public ReadOnly Property DatumUlozenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumUlozenia"))
                End Get
            End Property
            Public ReadOnly Property DatumPridania As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumPridania"))
                End Get
            End Property
            Public ReadOnly Property Velkost As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Velkost"))
                End Get
            End Property
            Public ReadOnly Property PovodnaCesta As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PovodnaCesta"))
                End Get
            End Property
            Public ReadOnly Property Pripona As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Pripona"))
                End Get
            End Property
            Public ReadOnly Property HashCode As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("HashCode"))
                End Get
            End Property
            Public ReadOnly Property Dokument As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Dokument"))
                End Get
            End Property
            ''' <summary>
            ''' LogString is a computed property, so this operand only names it. It has no stored
            ''' column behind it.
            ''' </summary>
            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property

        End Class
#End Region

    End Class
#End Region

End Namespace
