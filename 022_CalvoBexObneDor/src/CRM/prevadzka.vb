' Defines a persistent XPO class for Prevadzka records. It holds scalar fields, each written
' through SetPropertyValue, and single references to lookup objects, an organization, contacts and
' addresses. It also owns aggregated child collections of projects, tasks, activities,
' attachments, notes, persons, communication numbers and addresses. Each collection is tied to its
' child class by a shared association name, so a child's back-reference and the list stay
' consistent. Because the collections are aggregated, children are saved and deleted together with
' the record. The Priloha flag is derived by XPO from the attachment collection, and LogString
' builds a short text from the ID and the name.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports CalvoBex.ObneDor.System

Namespace CRM
    ''' <summary>
    ''' Instances are XPO persistent objects. Each getter below returns its backing field as is, and
    ''' every setter routes through SetPropertyValue so that XPO can track the change.
    ''' </summary>
    Public Class Prevadzka
        Inherits XPObjectObneDor

        ''' <summary>
        ''' Calls the base parameterless constructor; which session the object then uses is decided
        ''' in XPObjectObneDor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Binds the object to the given XPO Session, which loads and saves it; XPO needs this
        ''' constructor form to build objects from rows read from the database.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "Hlavicka"
        Private _Oid As Guid
        ''' <summary>
        ''' Key(True) lets XPO generate the Guid primary key for new objects, so code does not need
        ''' to assign Oid itself.
        ''' </summary>
        <Key(True)> Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue writes the field and raises the change notification that marks
                ' the object as modified for the next commit. Assigning _Oid directly would skip
                ' that, and the same holds for every setter in this class.
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' The edit form is named only by this string, so the compiler will not catch a renamed
        ''' form class; the change must be made here as well.
        ''' </summary>
        Public Overrides Function WinEditForm() As String
            Return "frmEditPrevadzka"
        End Function


        ''' <summary>
        ''' Priložené súbory
        ''' </summary>
        ''' <value>Boolean</value>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        <PersistentAlias("Prilohy.Count>0"), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Príloha")>
        Public ReadOnly Property Priloha As Boolean
            Get
                ' EvaluateAlias computes the PersistentAlias expression Prilohy.Count>0 for this
                ' object: no attachments gives False, two gives True. Because the value is
                ' declared as an alias, XPO can evaluate the same expression inside database
                ' criteria, so the flag can be filtered or sorted on without loading the
                ' collection. The Object result is converted implicitly to Boolean.
                Return EvaluateAlias("Priloha")
            End Get
        End Property


        'Prevadzka-Kontakt
        Private _Kontakt As Organizacia
        ''' <summary>
        ''' The association name must match the collection end on Organizacia exactly. Setting
        ''' Kontakt adds this record to that organization's collection, and clearing it removes the
        ''' record again.
        ''' </summary>
        <Association("Kontakt-Prevadzka"), DisplayName("Organizácia"), ShowInGrid()> Public Property Kontakt As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Kontakt", _Kontakt, value)
            End Set
        End Property

        Private _Nazov As String
        ''' <summary>
        ''' Size(50) caps the database column at 50 characters, below XPO's default of 100 for
        ''' strings.
        ''' </summary>
        <ShowInGrid(), Size(50), DisplayName("Názov")>
        Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        Private _IdPrevadzky As String
        ''' <summary>
        ''' IdPrevadzky is free text limited to 20 characters. Nothing here checks that it is unique
        ''' or filled in, yet LogString puts it first.
        ''' </summary>
        <DisplayName("ID prevádzky"), Size(20), ShowInGrid(False)>
        Public Property IdPrevadzky As String
            Get
                Return _IdPrevadzky
            End Get
            Set(ByVal value As String)
                SetPropertyValue("IdPrevadzky", _IdPrevadzky, value)
            End Set
        End Property

        Private _SkratenyNazov As String
        <Size(20), DisplayName("Skr.názov"), ShowInGrid()>
        Public Property SkratenyNazov As String
            Get
                Return _SkratenyNazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SkratenyNazov", _SkratenyNazov, value)
            End Set
        End Property


        ''' <summary>
        ''' Kategoria1
        ''' </summary>
        ''' <value>Kategoria1</value>
        ''' <returns>Kategoria1</returns>
        ''' <remarks></remarks>
        Private _Kategoria1 As KategoriaKontaktu1
        ''' <summary>
        ''' Kategoria1 to Kategoria3, Stav, Dolezitost and ZdrojKontaktu are plain references
        ''' without an Association, so none of these links creates a collection pointing back to
        ''' this record.
        ''' </summary>
        <DisplayName("Kat1")>
        Public Property Kategoria1 As KategoriaKontaktu1
            Get
                Return _Kategoria1
            End Get
            Set(ByVal value As KategoriaKontaktu1)
                SetPropertyValue("Kategoria1", _Kategoria1, value)
            End Set
        End Property

        ''' <summary>
        ''' Kategoria 2
        ''' </summary>
        ''' <value>KategoriaKontaktu2</value>
        ''' <returns>KategoriaKontaktu2</returns>
        ''' <remarks></remarks>
        Private _Kategoria2 As KategoriaKontaktu2
        <DisplayName("Kat2")>
        Public Property Kategoria2 As KategoriaKontaktu2
            Get
                Return _Kategoria2
            End Get
            Set(ByVal value As KategoriaKontaktu2)
                SetPropertyValue("Kategoria2", _Kategoria2, value)
            End Set
        End Property

        ''' <summary>
        ''' Kategoria 3
        ''' </summary>
        ''' <value>KategoriaKontaktu3</value>
        ''' <returns>KategoriaKontaktu3</returns>
        ''' <remarks></remarks>
        Private _Kategoria3 As KategoriaKontaktu3
        <DisplayName("Kat3")>
        Public Property Kategoria3 As KategoriaKontaktu3
            Get
                Return _Kategoria3
            End Get
            Set(ByVal value As KategoriaKontaktu3)
                SetPropertyValue("Kategoria3", _Kategoria3, value)
            End Set
        End Property

        ''' <summary>
        ''' StavKontaktu
        ''' </summary>
        ''' <value>StavKontaktu</value>
        ''' <returns>StavKontaktu</returns>
        ''' <remarks></remarks>
        Private _Stav As StavKontaktu
        Public Property Stav As StavKontaktu
            Get
                Return _Stav
            End Get
            Set(ByVal value As StavKontaktu)
                SetPropertyValue("Stav", _Stav, value)
            End Set
        End Property

        ''' <summary>
        ''' Dolezitost
        ''' </summary>
        ''' <value>DolezitostKontaktu</value>
        ''' <returns>DolezitostKontaktu</returns>
        ''' <remarks></remarks>
        Private _Dolezitost As DolezitostKontaktu
        <DisplayName("Dôležitosť")>
        Public Property Dolezitost As DolezitostKontaktu
            Get
                Return _Dolezitost
            End Get
            Set(ByVal value As DolezitostKontaktu)
                SetPropertyValue("Dolezitost", _Dolezitost, value)
            End Set
        End Property

        ''' <summary>
        ''' ZdrojKontaktu
        ''' </summary>
        ''' <value>ZdrojKontaktu</value>
        ''' <returns>ZdrojKontaktu</returns>
        ''' <remarks></remarks>
        Private _ZdrojKontaktu As ZdrojKontaktu
        <DisplayName("Zdroj")>
        Public Property ZdrojKontaktu As ZdrojKontaktu
            Get
                Return _ZdrojKontaktu
            End Get
            Set(ByVal value As ZdrojKontaktu)
                SetPropertyValue("ZdrojKontaktu", _ZdrojKontaktu, value)
            End Set
        End Property

        ''' <summary>
        ''' Uzivatelia
        ''' </summary>
        ''' <value>Uzivatel</value>
        ''' <returns>Uzivatel</returns>
        ''' <remarks></remarks>
        Private _Priradeny As Uzivatel
        ''' <summary>
        ''' Priradeny is a bare Uzivatel reference; no association or other logic is attached to it
        ''' in this class.
        ''' </summary>
        <DisplayName("Priradený")>
        Public Property Priradeny As Uzivatel
            Get
                Return _Priradeny
            End Get
            Set(ByVal value As Uzivatel)
                SetPropertyValue("Priradeny", _Priradeny, value)
            End Set
        End Property

        ''' <summary>
        ''' Partner
        ''' </summary>
        ''' <value>Organizacia</value>
        ''' <returns>Organizacia</returns>
        ''' <remarks></remarks>
        Private _Partner As Organizacia
        ''' <summary>
        ''' Partner uses the same Organizacia type as Kontakt but has no Association, so it is
        ''' independent of the Kontakt-Prevadzka link and may point to a different organization.
        ''' </summary>
        Public Property Partner As Organizacia
            Get
                Return _Partner
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Partner", _Partner, value)
            End Set
        End Property

        ''' <summary>
        ''' Telefon
        ''' </summary>
        ''' <value>KomunikacneCislo</value>
        ''' <returns>KomunikacneCislo</returns>
        ''' <remarks></remarks>
        Private _Telefon As KomunikacneCislo
        ''' <summary>
        ''' Telefon, Mobil, Fax and Mail are single references to KomunikacneCislo objects, separate
        ''' from the KomunikacnyZoznam collection further down. Nothing here requires a chosen
        ''' number to be a member of that list.
        ''' </summary>
        <DisplayName("Telefón")>
        Public Property Telefon As KomunikacneCislo
            Get
                Return _Telefon
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Telefon", _Telefon, value)
            End Set
        End Property

        ''' <summary>
        ''' Mobil
        ''' </summary>
        ''' <value>KomunikacneCislo</value>
        ''' <returns>KomunikacneCislo</returns>
        ''' <remarks></remarks>
        Private _Mobil As KomunikacneCislo
        Public Property Mobil As KomunikacneCislo
            Get
                Return _Mobil
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Mobil", _Mobil, value)
            End Set
        End Property

        ''' <summary>
        ''' Fax
        ''' </summary>
        ''' <value>KomunikacneCislo</value>
        ''' <returns>KomunikacneCislo</returns>
        ''' <remarks></remarks>
        Private _Fax As KomunikacneCislo
        Public Property Fax As KomunikacneCislo
            Get
                Return _Fax
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Fax", _Fax, value)
            End Set
        End Property

        ''' <summary>
        ''' Mail
        ''' </summary>
        ''' <value>KomunikacneCislo</value>
        ''' <returns>KomunikacneCislo</returns>
        ''' <remarks></remarks>
        Private _Mail As KomunikacneCislo
        Public Property Mail As KomunikacneCislo
            Get
                Return _Mail
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Mail", _Mail, value)
            End Set
        End Property

        ''' <summary>
        ''' Web
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        ''' <remarks></remarks>
        Private _Web As String
        ''' <summary>
        ''' Web is stored as a plain string with XPO's default column size, unlike the sized name
        ''' fields above.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)> Public Property Web As String
            Get
                Return _Web
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Web", _Web, value)
            End Set
        End Property

        ''' <summary>
        '''Poznámka 
        ''' </summary>
        ''' <value> </value>
        ''' <returns> </returns>
        ''' <remarks></remarks>
        Private _Poznamka As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps the note to an unbounded text column, so long notes are not
        ''' cut to a fixed width. This is a single text, distinct from the Poznamky collection of
        ''' Poznamka objects.
        ''' </summary>
        <DisplayName("Poznámka")> <Size(SizeAttribute.Unlimited)> Public Property Poznamka As String
            Get
                Return _Poznamka
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Poznamka", _Poznamka, value)
            End Set
        End Property


        ''' <summary>
        ''' PostovaAdresa
        ''' </summary>
        ''' <value>Adresa</value>
        ''' <returns>Adresa</returns>
        ''' <remarks></remarks>
        Private _PostovaAdresa As Adresa
        ''' <summary>
        ''' Both address references are independent of the Adresy collection below. The postal and
        ''' billing address may be the same object, different objects, or objects that are not in
        ''' that collection.
        ''' </summary>
        <DisplayName("Pošt.adresa")>
        Public Property PostovaAdresa As Adresa
            Get
                Return _PostovaAdresa
            End Get
            Set(ByVal value As Adresa)
                SetPropertyValue("PostovaAdresa", _PostovaAdresa, value)
            End Set
        End Property

        ''' <summary>
        ''' FakturacnaAdresa
        ''' </summary>
        ''' <value>Adresa</value>
        ''' <returns>Adresa</returns>
        ''' <remarks></remarks>
        Private _FakturacnaAdresa As Adresa
        <DisplayName("Fakt.adresa")>
        Public Property FakturacnaAdresa As Adresa
            Get
                Return _FakturacnaAdresa
            End Get
            Set(ByVal value As Adresa)
                SetPropertyValue("FakturacnaAdresa", _FakturacnaAdresa, value)
            End Set
        End Property


#End Region

        ''' <summary>
        ''' Aggregated makes the projects part of this record: XPO saves them with it and deletes
        ''' them when this Prevadzka is deleted. The reference on Projekt must carry the same
        ''' association name.
        ''' </summary>
        <Association("Prevadzka-Projekty", GetType(Projekt)), Aggregated> _
        Public ReadOnly Property Projekty() As XPCollectionSun
            Get
                ' GetCollection is keyed by the property name as a string, which must stay in step
                ' with the property. The CType succeeds only if the collection created for it is
                ' an XPCollectionSun; otherwise it throws InvalidCastException. The same applies
                ' to every collection below.
                Return CType(GetCollection("Projekty"), XPCollectionSun)
            End Get
        End Property

        <Association("Prevadzka-Uloha", GetType(Uloha)), Aggregated> _
        Public ReadOnly Property Ulohy() As XPCollectionSun
            Get
                Return CType(GetCollection("Ulohy"), XPCollectionSun)
            End Get
        End Property


        ''' <summary>
        ''' Aktivity
        ''' </summary>
        ''' <value>XPCollection</value>
        ''' <returns>XPCollection</returns>
        ''' <remarks></remarks>
        <Association("Prevadzka-Aktivita", GetType(Aktivita)), Aggregated> _
        Public ReadOnly Property Aktivity() As XPCollectionSun
            Get
                Return CType(GetCollection("Aktivity"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' This collection also feeds the Priloha alias above, so adding or removing an attachment
        ''' changes that flag.
        ''' </summary>
        <Association("Prevadzka-Prilohy", GetType(Priloha)), Aggregated> _
        Public ReadOnly Property Prilohy() As XPCollectionSun
            Get
                Return CType(GetCollection("Prilohy"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' Poznamky k prevadzke
        ''' </summary>
        ''' <value>XPCollection</value>
        ''' <returns>XPCollection</returns>
        ''' <remarks></remarks>

        <Association("Prevadzka-Poznamka", GetType(Poznamka)), Aggregated> _
        Public ReadOnly Property Poznamky() As XPCollectionSun
            Get
                Return CType(GetCollection("Poznamky"), XPCollectionSun)
            End Get
        End Property


        ''' <summary>
        ''' Osoby
        ''' </summary>
        ''' <value>XPCollection</value>
        ''' <returns>XPCollection</returns>
        ''' <remarks></remarks>

        <Association("Prevadzka-Osoby", GetType(Osoba)), Aggregated> _
        Public ReadOnly Property Osoby() As XPCollectionSun
            Get
                Return CType(GetCollection("Osoby"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        '''Hlavná osoba
        ''' </summary>
        ''' <value> </value>
        ''' <returns> </returns>
        ''' <remarks></remarks>
        Private _HlavnaOsoba As Osoba
        ''' <summary>
        ''' HlavnaOsoba is not tied to the Osoby collection. The main person is therefore not
        ''' guaranteed to be one of this record's persons, and as a plain reference it is not
        ''' deleted with the record.
        ''' </summary>
        <DisplayName("Hl.osoba")> Public Property HlavnaOsoba As Osoba
            Get
                Return _HlavnaOsoba
            End Get
            Set(ByVal value As Osoba)
                SetPropertyValue("HlavnaOsoba", _HlavnaOsoba, value)
            End Set
        End Property


#Region "Spravy"
        ''' <summary>
        ''' Owns the communication numbers of this record. Numbers chosen in Telefon, Mobil, Fax or
        ''' Mail are not added here by any code in this class.
        ''' </summary>
        <Association("Prevadzka-Komunikacia", GetType(KomunikacneCislo)), Aggregated> _
        Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
            Get
                Return CType(GetCollection("KomunikacnyZoznam"), XPCollectionSun)
            End Get
        End Property
#End Region

        <Association("Prevadzka-Adresa", GetType(Adresa)), Aggregated> _
        Public ReadOnly Property Adresy As XPCollectionSun
            Get
                Return CType(GetCollection("Adresy"), XPCollectionSun)
            End Get
        End Property



        Public Overrides ReadOnly Property LogString() As String
            Get
                ' The & operator treats Nothing as an empty string. An IdPrevadzky of "P1" with no
                ' Nazov gives "P1, ", and both unset gives ", ".
                Return IdPrevadzky & ", " & Nazov
            End Get
        End Property




    End Class

End Namespace
