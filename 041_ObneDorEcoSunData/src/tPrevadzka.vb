' Persists an organisation's operation site through XPO and exposes what hangs on it: association
' collections for devices, locations, works, cases, tasks, attachments, contacts, addresses and
' persons, plus cached queries for each Vtz device kind. The constructor needs a UnitOfWorkEcoSun
' and wires a validator before anything else runs. The save and delete hooks rebuild the activity
' text and pass the record to the DatoveFunkcieEcosun export calls, unless application logic is
' switched off. Phone, mobile, mail and fax lists are built in memory from the site's own numbers
' and its persons' numbers. The packaging balance views can be pointed at another year's data
' through a year string, and a shared Fields object builds criteria paths.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel


''' <summary> Trieda reprezentuje údaje o prevádzkach. Prevádzka je miesto kde sydlí organizácia. Môže mať rôzne adresy pre komunikáciu a pre kontakt sú tam osoby prevádzky. Nie však osoby medzi sebou ale osoby organizacie sa zúčastňujú na činnostiach prevádzky.</summary>
<Aplikacia(eAplikaciaTyp.edi)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ine)>
<NazovTabulky("Prevádzka", "Prevádzky")>
<AspEditPage("DetailPrevadzka")>
<ObrazokTabulky("Meeting")>
<KeyPropertyForImportAttribute("IdPrevadzky")>
Public Class tPrevadzka
    Inherits tOrganizaciaBase
    Implements iOpravnenia

    ''' <summary>
    ''' Shared and not stored, so one form type serves every site record rather than one per record.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

#Region "Konstruktory, public"
    ''' <summary>
    ''' The session must really be a UnitOfWorkEcoSun: both casts throw for any other Session type,
    ''' so plain XPO sessions cannot create or load this class.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' The validator is built from the unit of work's application data and registered globally
        ' first; the instance returned by the registration is the one this object is then bound
        ' to.
        Dim lValidator = ValidatorGlobal.PridajValidator(New tPrevadzkaValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(lValidator)
    End Sub
#End Region

#Region "Položky"
    ''' <summary>
    ''' The owning organisation. The association name pairs this reference with the organisation's
    ''' collection of sites, so setting it moves the site between those collections.
    ''' </summary>
    Private _Organizacia As tOrganizacia
    <GroupField("Kategorizácia")>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Organizacia", "Organizácia")>
    <Association("Organizacia-Prevadzka")>
    <ShowInGrid(InGrid.ano)>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed and used as the import key (KeyPropertyForImport), so imports match existing rows by
    ''' this value; it is capped at 20 characters.
    ''' </summary>
    Private _IdPrevadzky As String
    <Indexed()>
    <Size(20)>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "IdPrevadzky", "ID prevádzky")>
    <ShowInGrid(InGrid.ano)>
    Public Property IdPrevadzky As String
        Get
            Return _IdPrevadzky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("IdPrevadzky", _IdPrevadzky, value)
        End Set
    End Property



    ''' <summary>
    ''' Rights strings from iOpravnenia, each capped at 40 characters; only the read rights are
    ''' indexed, which suits filtering rows by read access.
    ''' </summary>
    Private _PravaDelete As String
    <Size(40)>
    <GroupField("Oprávnenia")>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "PravaWrite", "Práva výmaz")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property


    Private _PravaRead As String
    <Size(40)>
    <Indexed>
    <GroupField("Oprávnenia")>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "PravaWrite", "Práva čítanie")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property
    Private _PravaWrite As String
    <Size(40)>
    <GroupField("Oprávnenia")>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "PravaWrite", "Práva zápis")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed in memory from the ID and the inherited Nazov; for ID "P01" and name "Sklad" it
    ''' gives "P01, Sklad".
    ''' </summary>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return IdPrevadzky & ", " & Nazov
        End Get
    End Property

    ''' <summary>
    ''' Same text as LogString, but declared as a persistent alias so the Concat runs in the query,
    ''' which lets the grid filter and sort on it; the getter only evaluates that alias.
    ''' </summary>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "LogText", "LogText")>
    <PersistentAlias("Concat(IdPrevadzky,', ',Nazov)")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.ano)>
    Public ReadOnly Property LogText As String
        Get
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property

    ''' <summary>
    ''' Holds the selected activity OIDs as unlimited text; OnSaving turns it into the readable
    ''' Cinnosti text, so this is the value to change.
    ''' </summary>
    Private _cinnostiOid As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CinnostiOid() As String
        Get
            Return _cinnostiOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CinnostiOid", _cinnostiOid, value)
        End Set
    End Property


    ''' <summary>
    ''' Derived display text: OnSaving overwrites it from CinnostiOid on every save, so direct edits
    ''' do not survive a save while application logic is on.
    ''' </summary>
    Private _cinnosti As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Cinnosti", "Druh činnosti")>
    Public Property Cinnosti() As String
        Get
            Return _cinnosti
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cinnosti", _cinnosti, value)
        End Set
    End Property
#End Region

#Region "Zariadenia"
    ''' <summary>
    ''' Association-backed collection; the cast relies on the session handing out XPCollectionSun
    ''' instances for GetCollection.
    ''' </summary>
    <Association("Prevadzka-Zariadenia", GetType(tZariadenie))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Zariadenia", "Zariadenia")>
    Public ReadOnly Property Zariadenia As XPCollectionSun
        Get
            Return CType(GetCollection("Zariadenia"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The Vtz collections are not associations but criteria queries on Prevadzka = this object.
    ''' Each is created on first read and cached in its field, so later reads on the same object
    ''' return the same collection instance.
    ''' </summary>
    Private _VtzZariadeniaDraha As XPCollection(Of tVtzZariadenieDraha)
    Public ReadOnly Property VtzZariadeniaDraha As XPCollection(Of tVtzZariadenieDraha)
        Get
            If _VtzZariadeniaDraha Is Nothing Then _VtzZariadeniaDraha = New XPCollectionSun(Of tVtzZariadenieDraha)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaDraha
        End Get
    End Property


    Private _VtzZariadeniaElektricke As XPCollection(Of tVtzZariadenieElektricke)
    Public ReadOnly Property VtzZariadeniaElektricke As XPCollection(Of tVtzZariadenieElektricke)
        Get
            If _VtzZariadeniaElektricke Is Nothing Then _VtzZariadeniaElektricke = New XPCollectionSun(Of tVtzZariadenieElektricke)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaElektricke
        End Get
    End Property

    Private _VtzZariadeniaPHP As XPCollection(Of tVtzZariadeniePHP)
    Public ReadOnly Property VtzZariadeniaPHP As XPCollection(Of tVtzZariadeniePHP)
        Get
            If _VtzZariadeniaPHP Is Nothing Then _VtzZariadeniaPHP = New XPCollectionSun(Of tVtzZariadeniePHP)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaPHP
        End Get
    End Property

    Private _VtzZariadeniaPlynove As XPCollection(Of tVtzZariadeniePlynove)
    Public ReadOnly Property VtzZariadeniaPlynove As XPCollection(Of tVtzZariadeniePlynove)
        Get
            If _VtzZariadeniaPlynove Is Nothing Then _VtzZariadeniaPlynove = New XPCollectionSun(Of tVtzZariadeniePlynove)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaPlynove
        End Get
    End Property

    Private _VtzZariadeniaTlakove As XPCollection(Of tVtzZariadenieTlakove)
    Public ReadOnly Property VtzZariadeniaTlakove As XPCollection(Of tVtzZariadenieTlakove)
        Get
            If _VtzZariadeniaTlakove Is Nothing Then _VtzZariadeniaTlakove = New XPCollectionSun(Of tVtzZariadenieTlakove)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaTlakove
        End Get
    End Property

    Private _VtzZariadeniaZdvihacie As XPCollection(Of tVtzZariadenieZdvihacie)
    Public ReadOnly Property VtzZariadeniaZdvihacie As XPCollection(Of tVtzZariadenieZdvihacie)
        Get
            If _VtzZariadeniaZdvihacie Is Nothing Then _VtzZariadeniaZdvihacie = New XPCollectionSun(Of tVtzZariadenieZdvihacie)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaZdvihacie
        End Get
    End Property

    Private _VtzPoziarneUzavery As XPCollection(Of tVtzPoziarnyUzaver)
    Public ReadOnly Property VtzPoziarneUzavery As XPCollection(Of tVtzPoziarnyUzaver)
        Get
            If _VtzPoziarneUzavery Is Nothing Then _VtzPoziarneUzavery = New XPCollectionSun(Of tVtzPoziarnyUzaver)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzPoziarneUzavery
        End Get
    End Property

    Private _VtzPoziarneNadrze As XPCollection(Of tVtzPoziarnaNadrz)
    Public ReadOnly Property VtzPoziarneNadrze As XPCollection(Of tVtzPoziarnaNadrz)
        Get
            If _VtzPoziarneNadrze Is Nothing Then _VtzPoziarneNadrze = New XPCollectionSun(Of tVtzPoziarnaNadrz)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzPoziarneNadrze
        End Get
    End Property


    Private _VtzZariadeniaHydrant As XPCollection(Of tVtzZariadenieHydrant)
    Public ReadOnly Property VtzZariadeniaHydrant As XPCollection(Of tVtzZariadenieHydrant)
        Get
            If _VtzZariadeniaHydrant Is Nothing Then _VtzZariadeniaHydrant = New XPCollectionSun(Of tVtzZariadenieHydrant)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaHydrant
        End Get
    End Property

    ''' <summary>
    ''' Same lazy pattern as the other Vtz lists, for devices of no specific kind.
    ''' </summary>
    Private _VtzZariadeniaNezaradene As XPCollection(Of tVtzZariadenieNezaradene)
    Public ReadOnly Property VtzZariadeniaNezaradene As XPCollection(Of tVtzZariadenieNezaradene)
        Get
            If _VtzZariadeniaNezaradene Is Nothing Then _VtzZariadeniaNezaradene = New XPCollectionSun(Of tVtzZariadenieNezaradene)(Session, CriteriaOperator.Parse("Prevadzka = ?", Me))
            Return _VtzZariadeniaNezaradene
        End Get
    End Property
#End Region

#Region "Umiestnenia"
    ''' <summary>
    ''' Locations, device groups, works, cases and tasks are plain associations without Aggregated,
    ''' so deleting the site does not cascade to them through XPO.
    ''' </summary>
    <Association("Prevadzka-Umiestnenia", GetType(tUmiestnenie))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Umiestnenia", "Umiestnenia")>
    Public ReadOnly Property Umiestnenia As XPCollectionSun
        Get
            Return CType(GetCollection("Umiestnenia"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Skupiny zariadenia"
    <Association("Prevadzka-SkupinyZariadeni", GetType(tSkupinaZariadeni))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "SkupinyZariadeni", "Skupiny zariadení")>
    Public ReadOnly Property SkupinyZariadeni As XPCollectionSun
        Get
            Return CType(GetCollection("SkupinyZariadeni"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Práce"
    <Association("Prevadzka-Prace", GetType(tPraca))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Prace", "Práce")>
    Public ReadOnly Property Prace As XPCollectionSun(Of tPraca)
        Get
            Return CType(GetCollection(Of tPraca)("Prace"), XPCollectionSun(Of tPraca))
        End Get
    End Property
#End Region

#Region "Pripady"
    <Association("Prevadzka-Pripady", GetType(tPripad))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Pripady", "Pripady")>
    Public ReadOnly Property Pripady As XPCollectionSun
        Get
            Return CType(GetCollection("Pripady"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Ulohy"
    <Association("Prevadzka-Ulohy", GetType(tUloha))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Ulohy", "Ulohy")>
    Public ReadOnly Property Ulohy As XPCollectionSun
        Get
            Return CType(GetCollection("Ulohy"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Prílohy"
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "PrilohySuvisiace", "Prílohy súvisiace")>
    Public ReadOnly Property PrilohyAll As XPCollectionSun(Of tPriloha)
        Get
            ' Built anew on every read: attachments tied directly to this site or to any person
            ' whose site is this one, matched by Oid, so the result also includes person
            ' attachments that Prilohy lacks.
            Return New XPCollectionSun(Of tPriloha)(Session, CriteriaOperator.Parse("Prevadzka.Oid=? or Osoba.Prevadzka.Oid=?", Oid, Oid))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the attachments owned by the site; XPO deletes them together with it.
    ''' </summary>
    <Aggregated()>
    <Association("Prevadzka-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Prilohy", "Prilohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Kontakty"
    ''' <summary>
    ''' Aggregated, so the site's own communication numbers are deleted with it; persons' numbers
    ''' are reached only through Osoby.
    ''' </summary>
    <Aggregated()>
    <Association("Prevadzka-Komunikacia", GetType(tKomunikacneCislo))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "KomunikacnyZoznam", "KomunikacnyZoznam")>
    Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
        Get
            Return CType(GetCollection("KomunikacnyZoznam"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Adresy"
    ''' <summary>
    ''' Aggregated addresses are owned by the site and removed with it.
    ''' </summary>
    <Aggregated>
    <Association("Prevadzka-Adresa", GetType(tAdresa))>
    <DXDisplayName(GetType(tPrevadzka), "EcoSunDataRes", "Adresy", "Adresy")>
    Public ReadOnly Property Adresy As XPCollectionSun
        Get
            Return CType(GetCollection("Adresy"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Osoby"
    ''' <summary>
    ''' Persons of the site; not aggregated, so they remain when the site is deleted, and
    ''' ZoznamCisel also reads their numbers.
    ''' </summary>
    <Association("Prevadzka-Osoba", GetType(tOsoba))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PrevadzkaOsoby", "Prevádzka osoby")>
    Public ReadOnly Property Osoby As XPCollectionSun
        Get
            Return CType(GetCollection("Osoby"), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Čísla"
    ''' <summary>
    ''' Each number list calls ZoznamCisel on every read, so it reflects the current numbers but
    ''' loads the site's and every person's number lists each time.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Telefony", "Telefony")>
    Public ReadOnly Property Telefony As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Telefón)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Mobily", "Mobily")>
    Public ReadOnly Property Mobily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mobil)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Maily", "Maily")>
    Public ReadOnly Property Maily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mail)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Faxy", "Faxy")>
    Public ReadOnly Property Faxy As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Fax)
        End Get
    End Property

    ''' <summary>
    ''' Walks the site's own numbers first, then each person's numbers, and adds those whose type ID
    ''' equals the enum's integer value. For Mobily the filter is CInt(eTypCisla.Mobil); a number
    ''' without TypCisla never matches. The result is a fresh in-memory collection, and changing it
    ''' does not change the associations.
    ''' </summary>
    Private Function ZoznamCisel(TypCisla As eTypCisla) As XPCollectionSun
        Dim lData As New ObneDor.Fw.Data.XPCollectionSun(Session, GetType(tKomunikacneCislo), False)
        For Each k As tKomunikacneCislo In KomunikacnyZoznam
            If k.TypCisla IsNot Nothing AndAlso k.TypCisla.TypID = CInt(TypCisla) Then lData.Add(k)
        Next
        For Each q As tOsoba In Osoby
            For Each k As tKomunikacneCislo In q.KomunikacnyZoznam
                If k.TypCisla IsNot Nothing AndAlso k.TypCisla.TypID = CInt(TypCisla) Then lData.Add(k)
            Next
        Next
        Return lData
    End Function
#End Region

#Region "Saldo obalov "
    ''' <summary>
    ''' Year for the packaging balance view; left empty, the view reads the current unit of work.
    ''' </summary>
    <NonPersistent()>
    Public Property RokSaldoObalov As String

    <ServerCollectionTypAttribute(GetType(tKartaStavOrganizacia))>
    Public ReadOnly Property SaldoObalov As XPServerCollectionSourceSun
        Get
            ' A non-empty year swaps in a unit of work created for that year's data from the
            ' current application data. The query then takes stock cards of this site and its
            ' organisation whose catalog character is Obal, so Organizacia must be set or reading
            ' Organizacia.Oid fails.
            Dim lUow As UnitOfWorkEcoSun = Uow

            If Not RokSaldoObalov.IsEmpty Then lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokSaldoObalov, eAplikaciaTyp.edi, "1")
            Dim ds As New XPServerCollectionSourceSun(lUow, GetType(tKartaStavOrganizacia), CriteriaOperator.Parse("Prevadzka=? and Organizacia.Oid=? and Karta.Katalog.Charakter=?", Oid, Organizacia.Oid, eCharakterKarty.Obal), False)
            Return ds
        End Get
    End Property

    ''' <summary>
    ''' Year for the packaging item view, independent of RokSaldoObalov, so the two views can show
    ''' different years.
    ''' </summary>
    <NonPersistent()>
    Public Property RokSaldoObalovPolozky As String

    <ServerCollectionTypAttribute(GetType(tPolFS))>
    Public ReadOnly Property SaldoObalovPolozky As XPServerCollectionSourceSun
        Get
            ' Same year switch as SaldoObalov, but it lists document items whose delivery address
            ' belongs to this site and whose document is for the site's organisation, keeping only
            ' packaging cards; it also needs Organizacia to be set.
            Dim lUow As UnitOfWorkEcoSun = Uow

            If Not RokSaldoObalovPolozky.IsEmpty Then lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokSaldoObalovPolozky, eAplikaciaTyp.edi, "1")
            Dim ds As New XPServerCollectionSourceSun(lUow, GetType(tPolFS), CriteriaOperator.Parse("DokladFS.AdresaDorucenia.Prevadzka=? and DokladFS.Organizacia.Oid=? and SkladKarta.Katalog.Charakter=?", Oid, Organizacia.Oid, eCharakterKarty.Obal), False)
            Return ds
        End Get
    End Property
#End Region

#Region "XpoDefault overrides"
    ''' <summary>
    ''' When XPO clears references to this site, objects of the four listed types have the member
    ''' emptied directly and their reference check turned off. The base call then runs in every
    ''' case.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tOrganizacia OrElse TypeOf theObject Is tAdresa OrElse TypeOf theObject Is tOsoba OrElse TypeOf theObject Is tKomunikacneCislo Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' The delete export runs before the base handler; with application logic off only the base
    ''' handler runs and nothing is exported.
    ''' </summary>
    Protected Overrides Sub OnDeleted()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnDeleted()
            Return
        End If

        DatoveFunkcieEcosun.TryExportDododDelete(Me)

        MyBase.OnDeleted()
    End Sub
    ''' <summary>
    ''' The base handler runs first, then the export. IsDeleted is checked because the save after a
    ''' deletion also raises OnSaved, and deletions are exported by OnDeleted.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Return
        End If

        MyBase.OnSaved()
        If Not IsDeleted Then DatoveFunkcieEcosun.TryExportDodod(Me)
    End Sub

    ''' <summary>
    ''' Regenerates Cinnosti by resolving the OIDs in CinnostiOid to tCinnostOrganizacie names
    ''' before the base save, so the stored text matches the selected activities.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        Cinnosti = DataSpolFun.VytvorTextyzOid(Me, "CinnostiOid", GetType(tCinnostOrganizacie), "Nazov")
        MyBase.OnSaving()
    End Sub
#End Region

#Region "Fields..."
    ''' <summary>
    ''' Created on first use and then reused as the root for typed criteria paths, such as
    ''' tPrevadzka.Fields.Organizacia followed by an organisation field.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Shared _Fields As FieldsClass
    ''' <summary>
    ''' Extends the base field set with this class's members; nested instances carry a property path
    ''' so their names compose into dotted criteria names.
    ''' </summary>
    Public Class FieldsClass
        Inherits tOrganizaciaBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns the organisation's field class rooted at the nested Organizacia path, so
        ''' conditions can reach the organisation's fields.
        ''' </summary>
        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property

        Public ReadOnly Property IdPrevadzky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New OperandProperty(GetNestedName("IdPrevadzky"))
            End Get
        End Property

        ''' <summary>
        ''' Collection members are exposed as plain operands; they name the collection and do not
        ''' walk into its elements.
        ''' </summary>
        Public ReadOnly Property Prilohy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Prilohy"))
            End Get
        End Property
        Public ReadOnly Property KomunikacnyZoznam() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New OperandProperty(GetNestedName("KomunikacnyZoznam"))
            End Get
        End Property
        Public ReadOnly Property Adresy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Adresy"))
            End Get
        End Property
        Public ReadOnly Property Osoby() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Osoby"))
            End Get
        End Property
    End Class
#End Region
End Class
