' Defines the XPO-persisted person record of the CRM module, together with the small lookup
' entities it points to for title, job classification, source, status, importance and three
' categories. The person stores a reference to each lookup and owns several aggregated child
' collections. It keeps two persisted fields, Organizacia and Partner, derived from Kontakt, or
' from Prevadzka.Kontakt when Kontakt is empty; they are recomputed whenever Kontakt is assigned
' and again in OnSaving. The read-only values Priloha, CeleMeno and CeleMenoBezFunkcie are
' PersistentAlias criteria read through EvaluateAlias, so the same expressions can also be used by
' XPO in queries. Each lookup class pairs a Guid key with one string column, which it also returns
' as its LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDorDataCore

Namespace CRM
''' <summary>
''' Person entity; setters go through SetPropertyValue so XPO records each change, and OnSaving
''' refreshes the derived organization fields before the base save runs.
''' </summary>
Public Class Osoba
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Backing field for the Guid key; Key(True) on the property lets XPO generate the value for
    ''' new objects.
    ''' </summary>
    Private _Oid As Global.System.Guid
    Private _Kontakt As Organizacia
    Private _Prevadzka As Prevadzka
    Private _DatumVytvorenia As Date
    Private _Titul As Titul
    Private _Meno As String
    Private _Priezvisko As String
    Private _Funkcia As String
    Private _Zaradenie As Zaradenie
    Private _Telefon As KomunikacneCislo
    Private _Mobil As KomunikacneCislo
    Private _Fax As KomunikacneCislo
    Private _Mail As KomunikacneCislo
    Private _DatumNarodenia As Date
    Private _RodneCislo As String
    Private _COP As String
    Private _Kategoria1 As KategoriaOsoby1
    Private _Kategoria2 As KategoriaOsoby2
    Private _Kategoria3 As KategoriaOsoby3
    Private _Stav As StavOsoby
    Private _ZdrojKontaktu As ZdrojOsoby
    Private _Dolezitost As DolezitostOsoby
    Private _Priradeny As CalvoBex.ObneDor.System.Uzivatel
    Private _Poznamka As String
    ''' <summary>
    ''' Backing field for the derived organization; SetCalculatedFields overwrites it on each
    ''' Kontakt assignment and on each save, so a value set directly through the property does not
    ''' survive the next save.
    ''' </summary>
    Private _organizacia As Organizacia
    ''' <summary>
    ''' Backing field for the derived partner, filled the same way as _organizacia from the resolved
    ''' organization's Partner.
    ''' </summary>
    Private _partner As Organizacia
    Private _PostovaAdresa As Adresa
    Private _DomacaAdresa As Adresa

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' The editor is identified only by this returned string, so it has to stay equal to the edit
    ''' form's name wherever it is looked up by that name.
    ''' </summary>
    Public Overrides Function WinEditForm() As String
        Return "frmEditOsoba"
    End Function

    ''' <summary>
    ''' The alias counts the aggregated Prilohy collection, so this is True as soon as one
    ''' attachment exists and False for none; it is hidden from grids by default.
    ''' </summary>
    <DisplayName("Príloha")>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property Priloha() As Boolean
        Get
            ' EvaluateAlias runs the PersistentAlias expression of this property, and CBool turns
            ' the returned Object into a Boolean.
            Return CBool(EvaluateAlias("Priloha"))
        End Get
    End Property


    ''' <summary>
    ''' One side of the Kontakt-Osoby association; the other side is expected on Organizacia under
    ''' the same association name.
    ''' </summary>
    <Association("Kontakt-Osoby")>
    Public Property Kontakt() As Organizacia
        Get
            Return _Kontakt
        End Get
        Set(ByVal Value As Organizacia)
            ' The new value must be stored first, because SetCalculatedFields reads the Kontakt
            ' property to resolve Organizacia and Partner.
            SetPropertyValue("Kontakt", _Kontakt, Value)
            ' Recomputes the derived fields at once so bindings see them before the save;
            ' assigning Nothing makes them fall back to Prevadzka.Kontakt, or to Nothing if there
            ' is no Prevadzka.
            SetCalculatedFields()
        End Set
    End Property

    ''' <summary>
    ''' Changing Prevadzka does not recompute the derived fields here; they catch up in OnSaving, so
    ''' until the object is saved Organizacia may still reflect the previous Prevadzka.
    ''' </summary>
    <Association("Prevadzka-Osoby")>
    Public Property Prevadzka() As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As Prevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Public Property DatumVytvorenia As Date
        Get
            Return _DatumVytvorenia
        End Get
        Set(value As Date)
            SetPropertyValue("DatumVytvorenia", _DatumVytvorenia, value)
        End Set
    End Property


    Public Property Titul As Titul
        Get
            Return _Titul
        End Get
        Set(value As Titul)
            SetPropertyValue("Titul", _Titul, value)
        End Set
    End Property

    ''' <summary>
    ''' Size sets the database column length, so Meno is limited to 20 characters, Priezvisko to 30
    ''' and Funkcia to 75.
    ''' </summary>
    <Size(20)>
    <ShowInGrid()>
    Public Property Meno As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            SetPropertyValue("Meno", _Meno, value)
        End Set
    End Property
    <Size(30)>
    <ShowInGrid()>
    Public Property Priezvisko As String
        Get
            Return _Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue("Priezvisko", _Priezvisko, value)
        End Set
    End Property
    ''' <summary>
    ''' Free-text function, separate from the Zaradenie lookup; the CeleMeno alias uses this string,
    ''' not Zaradenie.
    ''' </summary>
    <Size(75)>
    <ShowInGrid()>
    Public Property Funkcia As String
        Get
            Return _Funkcia
        End Get
        Set(value As String)
            SetPropertyValue("Funkcia", _Funkcia, value)
        End Set
    End Property
    Public Property Zaradenie As Zaradenie
        Get
            Return _Zaradenie
        End Get
        Set(value As Zaradenie)
            SetPropertyValue("Zaradenie", _Zaradenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Single references to KomunikacneCislo objects; they are separate from the aggregated
    ''' KomunikacnyZoznam collection, and nothing here keeps the two in step.
    ''' </summary>
    <DisplayName("Telefón")> Public Property Telefon As KomunikacneCislo
        Get
            Return _Telefon
        End Get
        Set(value As KomunikacneCislo)
            SetPropertyValue("Telefon", _Telefon, value)
        End Set
    End Property
    Public Property Mobil As KomunikacneCislo
        Get
            Return _Mobil
        End Get
        Set(value As KomunikacneCislo)
            SetPropertyValue("Mobil", _Mobil, value)
        End Set
    End Property
    Public Property Fax As KomunikacneCislo
        Get
            Return _Fax
        End Get
        Set(value As KomunikacneCislo)
            SetPropertyValue("Fax", _Fax, value)
        End Set
    End Property
    Public Property Mail As KomunikacneCislo
        Get
            Return _Mail
        End Get
        Set(value As KomunikacneCislo)
            SetPropertyValue("Mail", _Mail, value)
        End Set
    End Property

    <DisplayName("Dátum narodenia")>
    Public Property DatumNarodenia As Date
        Get
            Return _DatumNarodenia
        End Get
        Set(value As Date)
            SetPropertyValue("DatumNarodenia", _DatumNarodenia, value)
        End Set
    End Property
    <Size(20), DisplayName("RČ")> Public Property RodneCislo As String
        Get
            Return _RodneCislo
        End Get
        Set(value As String)
            SetPropertyValue("RodneCislo", _RodneCislo, value)
        End Set
    End Property
    <Size(20), DisplayName("ČOP")> Public Property COP As String
        Get
            Return _COP
        End Get
        Set(value As String)
            SetPropertyValue("COP", _COP, value)
        End Set
    End Property

    <DisplayName("Kat1")>
    Public Property Kategoria1 As KategoriaOsoby1
        Get
            Return _Kategoria1
        End Get
        Set(value As KategoriaOsoby1)
            SetPropertyValue("Kategoria1", _Kategoria1, value)
        End Set
    End Property
    <DisplayName("Kat2")>
    Public Property Kategoria2 As KategoriaOsoby2
        Get
            Return _Kategoria2
        End Get
        Set(value As KategoriaOsoby2)
            SetPropertyValue("Kategoria2", _Kategoria2, value)
        End Set
    End Property
    <DisplayName("Kat3")>
    Public Property Kategoria3 As KategoriaOsoby3
        Get
            Return _Kategoria3
        End Get
        Set(value As KategoriaOsoby3)
            SetPropertyValue("Kategoria3", _Kategoria3, value)
        End Set
    End Property
    Public Property Stav As StavOsoby
        Get
            Return _Stav
        End Get
        Set(value As StavOsoby)
            SetPropertyValue("Stav", _Stav, value)
        End Set
    End Property

    <DisplayName("Zdroj")>
    Public Property ZdrojKontaktu As ZdrojOsoby
        Get
            Return _ZdrojKontaktu
        End Get
        Set(value As ZdrojOsoby)
            SetPropertyValue("ZdrojKontaktu", _ZdrojKontaktu, value)
        End Set
    End Property
    <DisplayName("Dôležitosť")>
    Public Property Dolezitost As DolezitostOsoby
        Get
            Return _Dolezitost
        End Get
        Set(value As DolezitostOsoby)
            SetPropertyValue("Dolezitost", _Dolezitost, value)
        End Set
    End Property


    <DisplayName("Priradený")>
    Public Property Priradeny As CalvoBex.ObneDor.System.Uzivatel
        Get
            Return _Priradeny
        End Get
        Set(value As CalvoBex.ObneDor.System.Uzivatel)
            SetPropertyValue("Priradeny", _Priradeny, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) is the XPO unlimited size, so the note maps to an unbounded text column.
    ''' </summary>
    <Size(-1)> Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Persisted copy of the resolved organization, stored so it can be filtered and shown without
    ''' walking Kontakt or Prevadzka; it is meant to be filled by SetCalculatedFields.
    ''' </summary>
    Public Property Organizacia As Organizacia
        Get
            Return _organizacia
        End Get
        Set(value As Organizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property
    Public Property Partner As Organizacia
        Get
            Return _partner
        End Get
        Set(value As Organizacia)
            SetPropertyValue("Partner", _partner, value)
        End Set
    End Property


    ''' <summary>
    ''' Resolves the person's organization: Kontakt wins; otherwise Prevadzka's Kontakt is used;
    ''' with neither set the result is Nothing. Example: Kontakt empty, Prevadzka P whose Kontakt is
    ''' O, result O.
    ''' </summary>
    Public Function GetOrganizacia() As Organizacia
        ' Held as Object and converted to Organizacia on return, so a null Prevadzka.Kontakt
        ' simply yields Nothing.
        Dim xNull As Object = Nothing
        If Kontakt IsNot Nothing Then
            xNull = Kontakt
        Else
            If Prevadzka IsNot Nothing Then
                xNull = Prevadzka.Kontakt
            End If
        End If
        Return xNull
    End Function

    ''' <summary>
    ''' Resolves the organization with the same rule as GetOrganizacia and returns that
    ''' organization's Partner. Example: Kontakt O with Partner Q gives Q; no Kontakt and no
    ''' Prevadzka gives Nothing.
    ''' </summary>
    Public Function GetPartner() As Organizacia
        Dim xNull As Object = Nothing
        Dim xPartner As Object = Nothing
        If Kontakt IsNot Nothing Then
            xNull = Kontakt
        Else
            If Prevadzka IsNot Nothing Then
                xNull = Prevadzka.Kontakt
            End If
        End If
        ' The Nothing check guards the member access; if no organization was resolved, there is no
        ' partner to read.
        If xNull IsNot Nothing Then
            xPartner = DirectCast(xNull, Organizacia).Partner
        Else
            xPartner = Nothing
        End If
        Return xPartner
    End Function

    ''' <summary>
    ''' Builds the display name from trimmed parts, each followed by one space when present and
    ''' skipped when null or empty; Titul.Titul is null when no Titul is linked. Example: Titul
    ''' "Ing.", Meno "X", Priezvisko "Y", Funkcia "Z" gives "Ing. X Y  (Z)". The space after
    ''' Priezvisko and the one inside " (" give two spaces there.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' '), iif(IsNullOrEmpty(Funkcia),'',Concat(' (',trim(Funkcia),')')))")>
    <DisplayName("Celé meno")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property CeleMeno() As String
        Get
            Return CStr(EvaluateAlias("CeleMeno"))
        End Get
    End Property

    ''' <summary>
    ''' Same expression without the Funkcia part, so a filled Priezvisko leaves a trailing space.
    ''' Example: "Ing. X Y ".
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    <DisplayName("Celé meno (bez funkcie)")>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' '))")>
    Public ReadOnly Property CeleMenoBezFunkcie() As String
        Get
            Return CStr(EvaluateAlias("CeleMenoBezFunkcie"))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated means the addresses are owned by the person and deleted with it; GetCollection
    ''' returns the collection named after the association property.
    ''' </summary>
    <Aggregated, Association("Osoba-Adresa", GetType(Adresa))> Public ReadOnly Property Adresy() As XPCollectionSun
        Get
            Return GetCollection("Adresy")
        End Get
    End Property
    ''' <summary>
    ''' Plain references, not part of the Osoba-Adresa association, so nothing here requires the
    ''' postal or home address to be one of the owned Adresy.
    ''' </summary>
    <DisplayName("Pošt.adresa")>
    Public Property PostovaAdresa As Adresa
        Get
            Return _PostovaAdresa
        End Get
        Set(value As Adresa)
            SetPropertyValue("PostovaAdresa", _PostovaAdresa, value)
        End Set
    End Property
    <DisplayName("Dom.adresa")>
    Public Property DomacaAdresa As Adresa
        Get
            Return _DomacaAdresa
        End Get
        Set(value As Adresa)
            SetPropertyValue("DomacaAdresa", _DomacaAdresa, value)
        End Set
    End Property

    ''' <summary>
    ''' Each child collection below is aggregated, so its items are owned by this person and removed
    ''' along with it.
    ''' </summary>
    <Association("Osoba-Opravnenie", GetType(Opravnenie)), Aggregated> Public ReadOnly Property Opravnenia() As XPCollectionSun
        Get
            Return GetCollection("Opravnenia")
        End Get
    End Property

    <Aggregated, Association("Osoba-Komunikacia", GetType(KomunikacneCislo))> Public ReadOnly Property KomunikacnyZoznam() As XPCollectionSun
        Get
            Return GetCollection("KomunikacnyZoznam")
        End Get
    End Property

    <Aggregated, Association("Osoba-Prilohy", GetType(Priloha))> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    <Aggregated, Association("Osoba-Aktivita", GetType(Aktivita))>
    Public ReadOnly Property Aktivity() As XPCollectionSun
        Get
            Return GetCollection("Aktivity")
        End Get
    End Property

    <Aggregated, Association("Osoba-Poznamka", GetType(Poznamka))> Public ReadOnly Property Poznamky() As XPCollectionSun
        Get
            Return GetCollection("Poznamky")
        End Get
    End Property



    ''' <summary>
    ''' Both derived fields come from the same Kontakt-then-Prevadzka rule, so they stay consistent
    ''' with each other after every call.
    ''' </summary>
    Private Sub SetCalculatedFields()
        Organizacia = GetOrganizacia()
        Partner = GetPartner()
    End Sub

    ''' <summary>
    ''' Recomputes before the base save so that a changed Prevadzka, or a changed Kontakt on the
    ''' Prevadzka, is written with this save; XPO calls OnSaving before the object is persisted.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        SetCalculatedFields()
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' Concatenation with &amp; treats a Nothing string as empty, so a missing Meno or Priezvisko
    ''' leaves a leading or trailing space instead of failing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Meno & " " & Priezvisko
        End Get
    End Property

End Class




''' <summary>
''' Lookup of academic or professional titles; Osoba links one through its Titul property, and the
''' CeleMeno aliases read its text as Titul.Titul.
''' </summary>
Public Class Titul
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Titul As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property


    ''' <summary>
    ''' At most 20 characters; the aliases in Osoba trim the value before use, so surrounding spaces
    ''' do not reach the display name.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Titul As String
        Get
            Return _Titul
        End Get
        Set(value As String)
            SetPropertyValue("Titul", _Titul, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the raw text, which may be Nothing for a title that was never filled.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Titul
        End Get
    End Property
End Class

''' <summary>
''' The Persistent attribute maps this class to the table named "Funkcia", so the class name and the
''' table name differ; Osoba links it through the Zaradenie property.
''' </summary>
<DevExpress.Xpo.Persistent("Funkcia")>
Public Class Zaradenie
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Funkcia As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)>
    Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' The DisplayName shows this column as "Funkcia", matching the table name rather than the
    ''' class name.
    ''' </summary>
    <Size(30), ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Funkcia")>
    Public Property Funkcia As String
        Get
            Return _Funkcia
        End Get
        Set(value As String)
            SetPropertyValue("Funkcia", _Funkcia, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Funkcia
        End Get
    End Property
End Class


''' <summary>
''' Lookup for where a contact came from, linked through Osoba.ZdrojKontaktu; the text is limited to
''' 50 characters.
''' </summary>
Public Class ZdrojOsoby
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Zdroj As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50)>
    <ShowInGrid()>
    Public Property Zdroj As String
        Get
            Return _Zdroj
        End Get
        Set(value As String)
            SetPropertyValue("Zdroj", _Zdroj, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Zdroj
        End Get
    End Property
End Class

''' <summary>
''' Lookup of person states, linked through Osoba.Stav; the text is limited to 50 characters and
''' visible in grids.
''' </summary>
Public Class StavOsoby
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Stav As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Stav As String
        Get
            Return _Stav
        End Get
        Set(value As String)
            SetPropertyValue("Stav", _Stav, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Stav
        End Get
    End Property
End Class

''' <summary>
''' Lookup of importance levels, linked through Osoba.Dolezitost; the text is limited to 50
''' characters.
''' </summary>
Public Class DolezitostOsoby
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Dolezitost As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50), ShowInGrid(), DisplayName("Dôležitosť")>
    Public Property Dolezitost As String
        Get
            Return _Dolezitost
        End Get
        Set(value As String)
            SetPropertyValue("Dolezitost", _Dolezitost, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Dolezitost
        End Get
    End Property

End Class

''' <summary>
''' First of three category lookups with the same shape; being separate classes, each gets its own
''' table and Osoba references each one through its own property.
''' </summary>
Public Class KategoriaOsoby1
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50), ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property


End Class

''' <summary>
''' Second category lookup, referenced by Osoba.Kategoria2 and shown as "Kat2" on the person.
''' </summary>
Public Class KategoriaOsoby2
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50),  DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class

''' <summary>
''' Third category lookup, referenced by Osoba.Kategoria3 and shown as "Kat3" on the person.
''' </summary>
Public Class KategoriaOsoby3
    Inherits XPObjectObneDor

    Private _Oid As Global.System.Guid
    Private _Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)> Public Overloads Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property
    <Size(50), DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' LogString returns the name text unchanged, so an empty lookup logs as Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class

End Namespace
