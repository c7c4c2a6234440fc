' Declares the persisted properties of tPripad through XPO. Each setter goes through
' SetPropertyValue so the object tracks its own changes. References and association collections
' link the record to tOrganizacia, tPrevadzka, tUloha, tPosta, tPriloha and other objects, and
' PersistentAlias members compute values either in the database or in memory. The attachment
' properties run a fresh criteria query on every read instead of using an association.
' AfterConstruction seeds defaults on new records, NastavCislo and the private numbering method
' fill Cislo from existing numbers, and the VyrobUdalost overrides pass each event to the base
' class first and then record it for this object.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Partial Public Class tPripad : Inherits XpoEcoSun : Implements iOpravnenia, iBilancia, iSpravy

    ''' <summary>
    ''' DXDisplayName takes the resource type, the resource file name, the resource key and the
    ''' default caption that is used when the key has no resource entry.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DruhPrehliadkyCis", "Druh prehliadky")>
    <GroupField("Kategorizácia")>
    Public Property DruhPrehliadkyCis As tDruhPrehliadky
        Get
            Return _druhPrehliadkyCis
        End Get
        Set(value As tDruhPrehliadky)
            ' SetPropertyValue assigns the backing field only when the value differs and raises
            ' the XPO change notification under the given name. The string must match the property
            ' name exactly, or change tracking and bound editors miss the update.
            SetPropertyValue("DruhPrehliadkyCis", _druhPrehliadkyCis, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    <GroupField("Kategorizácia")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name must equal the one on the tOrganizacia side, because XPO pairs the two
    ''' ends by that string. Assigning Organizacia therefore also updates the matching collection on
    ''' that tOrganizacia.
    ''' </summary>
    <Association("Organizacia-Pripady")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Organizacia", "Organizácia")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("Nazov", True, Nothing, Nothing, False, "Oid")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

    <Association("Prevadzka-Pripady")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    <GroupField("Kategorizácia")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Osoba", "Osoba")>
    <GroupField("Kategorizácia")>
    Public Property Osoba As tOsoba
        Get
            Return _osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue("Osoba", _osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) sets the column length that XPO uses when it creates or updates the schema.
    ''' </summary>
    <Size(30)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ArchivneCislo", "Archívne číslo")>
    <GroupField("Právnik")>
    Public Property ArchivneCislo As String
        Get
            Return _ArchivneCislo
        End Get
        Set(value As String)
            SetPropertyValue("ArchivneCislo", _ArchivneCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Organizacia, this tOrganizacia reference has no Association attribute, so it is a
    ''' plain reference and does not appear in any collection on the organization.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PostupeneSubj", "Postúpené subjektu")>
    <GroupField("Právnik")>
    Public Property PostupeneSubj As tOrganizacia
        Get
            Return _PostupeneSubj
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("PostupeneSubj", _PostupeneSubj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PostupeneDatum", "Postúpené dňa")>
    <GroupField("Právnik")>
    Public Property PostupeneDatum As Date
        Get
            Return _PostupeneDatum
        End Get
        Set(value As Date)
            SetPropertyValue("PostupeneDatum", _PostupeneDatum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Skartacia", "Skartácia")>
    <GroupField("Právnik")>
    Public Property Skartacia As eSkartacia
        Get
            Return _Skartacia
        End Get
        Set(value As eSkartacia)
            SetPropertyValue("Skartacia", _Skartacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_SkartovaneDatum_SkartovaneDna_Caption", "Skartované dňa")>
    <GroupField("Právnik")>
    Public Property SkartovaneDatum As Date
        Get
            Return _SkartovaneDatum
        End Get
        Set(value As Date)
            SetPropertyValue("SkartovaneDatum", _SkartovaneDatum, value)
        End Set
    End Property

    <Size(50)>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Tag1", "Značka 1")>
    <GroupField("Doplnkové polia")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property Tag1 As String
        Get
            Return _tag1
        End Get
        Set(value As String)
            SetPropertyValue("Tag1", _tag1, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "SablonaKod", "Šablóna")>
    Public Property SablonaKod As String
        Get
            Return _sablonaKod
        End Get
        Set(value As String)
            SetPropertyValue("SablonaKod", _sablonaKod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrioritaZaldera", "Priorita Zaldera")>
    Public Property PrioritaZaldera As ePrioritaZaldera
        Get
            Return _prioritaZaldera
        End Get
        Set(value As ePrioritaZaldera)
            SetPropertyValue("PrioritaZaldera", _prioritaZaldera, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_PredpisPripad_PredpisPripadu_Caption", "Predpis prípadu")>
    <GroupField("Doplnkové polia")>
    Public Property PredpisPripad As tPredpisPripad
        Get
            Return _PredpisPripad
        End Get
        Set(value As tPredpisPripad)
            SetPropertyValue("PredpisPripad", _PredpisPripad, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <PersistentAlias("DateDiffDay([Termin], Today())")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Omeskanie", "Omeškanie")>
    Public ReadOnly Property Omeskanie As Double
        Get
            Return CDbl(EvaluateAlias("Omeskanie"))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the tSuvisiacaOrganizacia items part of this object, so deleting this
    ''' object deletes them too. The cast requires GetCollection to return an XPCollectionSun
    ''' instance.
    ''' </summary>
    <Aggregated>
    <Association("SuvisiaceOrganizacie", GetType(tSuvisiacaOrganizacia))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "SuvisiaceOrganizacie", "Súvisiace organizácie")>
    Public ReadOnly Property SuvisiaceOrganizacie As XPCollectionSun
        Get
            Return CType(GetCollection("SuvisiaceOrganizacie"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' This association is not Aggregated, so deleting this object does not delete the linked
    ''' tPosta records.
    ''' </summary>
    <Association("Pripad-Posta", GetType(tPosta))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "SuvisiacaPosta", "Súvisiaca pošta")>
    Public ReadOnly Property SuvisiacaPosta As XPCollectionSun
        Get
            Return CType(GetCollection("SuvisiacaPosta"), XPCollectionSun)
        End Get
    End Property

    <Aggregated>
    <Association("Pripad-Ulohy", GetType(tUloha))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property Ulohy As XPCollectionSun
        Get
            Return CType(GetCollection("Ulohy"), XPCollectionSun)
        End Get
    End Property

    <Aggregated>
    <Association("Pripad-VycisleniePravo", GetType(tVycisleniePravo))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_VycisleniePravo_VycisleniePravo_Caption", "Vyčíslenie právo")>
    Public ReadOnly Property VycisleniePravo As XPCollectionSun
        Get
            Return CType(GetCollection("VycisleniePravo"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' NonPersistent, so no column exists for this property. The getter derives the value from
    ''' VycisleniePravo on each read and also stores it in _VycislenieSpisu.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VycislenieSpisu", "Vyčíslenie spisu")>
    <GroupField("Právnik")>
    Public ReadOnly Property VycislenieSpisu As tVycisleniePravo
        Get
            Dim lVycislenia As XPCollectionSun = VycisleniePravo
            If lVycislenia.Count = 0 Then
                _VycislenieSpisu = Nothing
            ElseIf lVycislenia.Count > 0 Then
                ' Takes the first item in the collection's current order. No sorting is applied
                ' here, so when there are several items, which one is returned depends on how the
                ' collection was loaded.
                _VycislenieSpisu = CType(lVycislenia.Object(0), tVycisleniePravo)
            End If
            Return _VycislenieSpisu
        End Get
    End Property

    ''' <summary>
    ''' Unlike VycislenieSpisu, reading this property can change data. When no tVycisleniePravo
    ''' exists yet, the getter creates one in the same session and adds it to the association. The
    ''' caller always gets an object, but the session then holds a new unsaved record.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "AktualneVycislenieSpisu", "Aktuálne vyčíslenie spisu")>
    <GroupField("Právnik")>
    Public ReadOnly Property AktualneVycislenieSpisu As tVycisleniePravo
        Get
            Dim lVycislenie As tVycisleniePravo = Nothing
            Dim lVycislenia As XPCollectionSun = VycisleniePravo
            If lVycislenia.Count = 0 Then
                _VycislenieSpisu = New tVycisleniePravo(CType(Session, UnitOfWorkEcoSun))
                ' XPO returns the same cached collection instance from GetCollection, so
                ' lVycislenia already contains the added item and the next check finds Count = 1.
                VycisleniePravo.Add(_VycislenieSpisu)
            End If
            If lVycislenia.Count > 0 Then lVycislenie = CType(lVycislenia.Object(0), tVycisleniePravo)
            Return lVycislenie
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    Public Property ChecklistStr As String
        Get
            Return _checklistStr
        End Get
        Set(value As String)
            SetPropertyValue("ChecklistStr", _checklistStr, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the column to unlimited-length text, unlike the 250-character Uroven fields
    ''' below.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VetvaPripadu", "Vetva prípadu")>
    Public Property VetvaPripadu As String
        Get
            Return _vetvaPripadu
        End Get
        Set(value As String)
            SetPropertyValue("VetvaPripadu", _vetvaPripadu, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uroven1", "Úroveň 1")>
    Public Property Uroven1 As String
        Get
            Return _uroven1
        End Get
        Set(value As String)
            SetPropertyValue("Uroven1", _uroven1, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uroven2", "Úroveň 2")>
    Public Property Uroven2 As String
        Get
            Return _uroven2
        End Get
        Set(value As String)
            SetPropertyValue("Uroven2", _uroven2, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uroven3", "Úroveň 3")>
    Public Property Uroven3 As String
        Get
            Return _uroven3
        End Get
        Set(value As String)
            SetPropertyValue("Uroven3", _uroven3, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uroven4", "Úroveň 4")>
    Public Property Uroven4 As String
        Get
            Return _uroven4
        End Get
        Set(value As String)
            SetPropertyValue("Uroven4", _uroven4, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uroven5", "Úroveň 5")>
    Public Property Uroven5 As String
        Get
            Return _uroven5
        End Get
        Set(value As String)
            SetPropertyValue("Uroven5", _uroven5, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "StavTacho", "Stav tacho")>
    Public Property StavTacho As Decimal
        Get
            Return _stavTacho
        End Get
        Set(value As Decimal)
            SetPropertyValue("StavTacho", _stavTacho, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZabezpekaPrijata", "Prijatá zábezpeka")>
    <Nekopirovat>
    Public Property ZabezpekaPrijata As Decimal
        Get
            Return _zabezpekaPrijata
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZabezpekaPrijata", _zabezpekaPrijata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZabezpekaVratena", "Vrátená zábezpeka")>
    <Nekopirovat>
    Public Property ZabezpekaVratena As Decimal
        Get
            Return _zabezpekaVratena
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZabezpekaVratena", _zabezpekaVratena, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed as received minus returned: with 500 received and 200 returned, the getter yields
    ''' 300. The alias lets queries filter on the remainder without storing it.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZabezpekaZostatok", "Zostatok zábezpeky")>
    <PersistentAlias("ZabezpekaPrijata-ZabezpekaVratena")>
    Public ReadOnly Property ZabezpekaZostatok As Decimal
        Get
            Return CDec(EvaluateAlias("ZabezpekaZostatok"))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZabezpekaDatumPrijatia", "Dátum prijatia zábezpeky")>
    <Nekopirovat>
    Public Property ZabezpekaDatumPrijatia As Date
        Get
            Return _zabezpekaDatumPrijatia
        End Get
        Set(value As Date)
            SetPropertyValue("ZabezpekaDatumPrijatia", _zabezpekaDatumPrijatia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZabezpekaDatumVratenia", "Dátum vrátenia zábezpeky")>
    <Nekopirovat>
    Public Property ZabezpekaDatumVratenia As Date
        Get
            Return _zabezpekaDatumVratenia
        End Get
        Set(value As Date)
            SetPropertyValue("ZabezpekaDatumVratenia", _zabezpekaDatumVratenia, value)
        End Set
    End Property

    <Size(-1)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Opakovanie", "Opakovanie")>
    Public Property Opakovanie As String
        Get
            Return _Opakovanie
        End Get
        Set(value As String)
            SetPropertyValue("Opakovanie", _Opakovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed adds a database index on this column, which helps queries that filter records by
    ''' this flag.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Archivovane", "Archivované")>
    Public Property Archivovane As Boolean
        Get
            Return _archivovane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Archivovane", _archivovane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DobaSplatnosti", "Doba splatnosti")>
    Public Property DobaSplatnosti As Integer
        Get
            Return _dobaSplatnosti
        End Get
        Set(value As Integer)
            SetPropertyValue("DobaSplatnosti", _dobaSplatnosti, value)
        End Set
    End Property

    <Aggregated>
    <Association("Pripad-Zasahy", GetType(tZasahPripad))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zasahy", "Zásahy")>
    Public ReadOnly Property Zasahy As XPCollectionSun
        Get
            Return CType(GetCollection("Zasahy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Exposes the collection under the iSpravy contract. The cast has the same XPCollectionSun
    ''' requirement as the aggregated collections above.
    ''' </summary>
    Public ReadOnly Property Spravy As XPCollectionSun Implements iSpravy.Spravy
        Get
            Return CType(GetCollection("Spravy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_PrilohySuvisiace_PrilohySuvisiace_Caption", "Prílohy súvisiace")>
    Public ReadOnly Property PrilohyAll As XPCollectionSun(Of tPriloha)
        Get
            ' Built fresh on each read from a query, not from an association. An attachment
            ' matches when it points to this object directly or through a tUloha whose Pripad is
            ' this object. Oid is passed twice because each ? is a separate positional parameter.
            Return New XPCollectionSun(Of tPriloha)(Session, CriteriaOperator.Parse("Pripad.Oid = ? or Uloha.Pripad.Oid=?", Oid, Oid))
        End Get
    End Property

    <Aggregated>
    <Association("Pripad-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_Prilohy_Prilohy_Caption", "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_VsetkyPrilohy_VsetkyPrilohy_Caption", "Všetky prílohy")>
    Public ReadOnly Property VsetkyPrilohy As XPCollectionSun
        Get
            ' Uses the same criterion as PrilohyAll but returns the untyped collection.
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("Pripad.Oid = ? or Uloha.Pripad.Oid = ?", Oid, Oid))
        End Get
    End Property

    ''' <summary>
    ''' An attachment matches by its category name or by the Tag1 marker, and only when it belongs
    ''' directly to this case. If the category is renamed in data, only the Tag1 match remains.
    ''' PrilohyZaldera2 to PrilohyZaldera5 follow the same pattern with their own texts.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrilohyZaldera1", "Prílohy ZALDERA 1")>
    Public ReadOnly Property PrilohyZaldera1 As XPCollectionSun
        Get
            ' The parameters fill the placeholders in order: the category name, the Tag1 value,
            ' and then this object, which XPO compares by its key. A new collection is built on
            ' every read.
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("(Kategoria.Nazov = ? Or Tag1 = ?) And Pripad = ?", "Podklady došlé od zadávateľa", "PrilohyZaldera1", Me))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrilohyZaldera2", "Prílohy ZALDERA 2")>
    Public ReadOnly Property PrilohyZaldera2 As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("(Kategoria.Nazov = ? Or Tag1 = ?) And Pripad = ?", "Podklady zaslané dodávateľom", "PrilohyZaldera2", Me))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrilohyZaldera3", "Prílohy ZALDERA 3")>
    Public ReadOnly Property PrilohyZaldera3 As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("(Kategoria.Nazov = ? Or Tag1 = ?) And Pripad = ?", "CP nacenená došlá od dodávateľa", "PrilohyZaldera3", Me))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrilohyZaldera4", "Prílohy ZALDERA 4")>
    Public ReadOnly Property PrilohyZaldera4 As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("(Kategoria.Nazov = ? Or Tag1 = ?) And Pripad = ?", "CP zaslaná zákazníkovi", "PrilohyZaldera4", Me))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrilohyZaldera5", "Prílohy ZALDERA 5")>
    Public ReadOnly Property PrilohyZaldera5 As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tPriloha), CriteriaOperator.Parse("(Kategoria.Nazov = ? Or Tag1 = ?) And Pripad = ?", "Pracovná ponuka", "PrilohyZaldera5", Me))
        End Get
    End Property

    Public ReadOnly Property Prace As XPCollectionSun(Of tPraca) Implements iBilancia.Prace
        Get
            ' The generic GetCollection returns the typed collection for the Prace association,
            ' which satisfies iBilancia.Prace. The cast again requires the XPCollectionSun
            ' subtype.
            Return CType(GetCollection(Of tPraca)("Prace"), XPCollectionSun(Of tPraca))
        End Get
    End Property

    Public ReadOnly Property UdalostiPripadu As XPCollectionSun(Of tUdalostZaznam)
        Get
            ' An object whose Oid is still Guid.Empty gets Nothing instead of a collection, so
            ' callers must check for Nothing before iterating. Records are matched by DokladOid,
            ' which is a plain key comparison rather than an association.
            If Oid = Guid.Empty Then
                Return Nothing
            Else
                Dim lUdalosti As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
                lUdalosti.NoSecurity = True
                Return lUdalosti
            End If
        End Get
    End Property

    ''' <summary>
    ''' XPO calls AfterConstruction only when a new object is created, not when one is loaded, so
    ''' these defaults never overwrite stored values. The base call runs first, so its
    ''' initialization comes before these assignments.
    ''' </summary>
    Public Overrides Sub AfterConstruction()

        MyBase.AfterConstruction()

        ' With application logic switched off, Datum, Priorita and _NovyZaznamPred are not set
        ' here and keep whatever the base left.
        If AplikacnaLogikaVypnuta Then Exit Sub

        Datum = Today
        Priorita = EnumPriorita.Normálna
        ' Copies NovyZaznam, as it stands right after construction, into _NovyZaznamPred.
        _NovyZaznamPred = NovyZaznam

    End Sub

    ''' <summary>
    ''' The four blocks are independent Ifs, not ElseIf. When several flags are set, each matching
    ''' block runs and the last assignment wins. When none matches, Cislo keeps its current value.
    ''' Each block asks GetMaxFieldValueByPrefix for a value of the Cislo field under the given
    ''' prefix.
    ''' </summary>
    Public Sub NastavCislo()

        ' The prefix is the two-digit year from Now, and the Typ=? criterion limits the search to
        ' records of the same Typ.
        If Uow.AplikaciaData.SpolocneAppData.AsTrading And (Typ = eTypPripadu.Zákazka) Then
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", Now.ToString("yy"), oAplikaciaData, 4, 0, CriteriaOperator.Parse("Typ=?", Typ), "")
        End If

        If (Uow.AplikaciaData.SpolocneAppData.Kaktus Or Uow.AplikaciaData.SpolocneAppData.Fenix) And (Typ = eTypPripadu.Servis) Then
            ' No prefix text is passed here, only the Typ=? filter, unlike the year-based blocks.
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", "", oAplikaciaData, 5, 0, CriteriaOperator.Parse("Typ=?", Typ), "")
        End If
        If Uow.AplikaciaData.SpolocneAppData.ObneDorDat Then
            ' Typ.ToString() gives the enum member name, so for eTypPripadu.Servis the prefix is
            ' "S-", followed by the two-digit year and a dash. No criterion is passed, so the
            ' prefix text alone separates the types, and two members with the same first letter
            ' share one prefix.
            Dim Prefix As String = Left(Typ.ToString(), 1)
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", Prefix & "-" & Today.ToString("yy") & "-", oAplikaciaData, 4, 0, Nothing, "")
        End If
        If Uow.AplikaciaData.SpolocneAppData.Pelvino Then
            ' Uses the same prefix rule as the block above; only the numeric argument passed to
            ' GetMaxFieldValueByPrefix differs.
            Dim Prefix As String = Left(Typ.ToString(), 1)
            Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", Prefix & "-" & Today.ToString("yy") & "-", oAplikaciaData, 5, 0, Nothing, "")
        End If
    End Sub

    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String)
        ' The base class runs first, then ZapisUdalostDokladu is called with the same arguments.
        ' If the base call throws, nothing is written for this object.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
        ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
    End Sub

    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String, pPoznamka As String)
        ' Follows the same order as the overload above, and the note is passed to both calls.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
        ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)

    End Sub
End Class

Partial Class tPripad

    ''' <summary>
    ''' Numbers records within one Kategoria.Kod per calendar year of LogDatumVytvorenia. It counts
    ''' the matching records, then takes Max(CisloPZ) + 1, or 1 when no record matches.
    ''' </summary>
    Private Sub NastavCisloAldeRix()
        Dim lkriteria As CriteriaOperator = CriteriaOperator.Parse("Kategoria.Kod=? and IsThisYear(LogDatumVytvorenia)", Kategoria.Kod)
        Dim oldPripad As Integer = CInt(Uow.Evaluate(Of tPripad)(CriteriaOperator.Parse("Count()"), lkriteria))

        Dim xxxCisloPZ As Integer = 1
        ' The Max query runs only when at least one record matches, so the first record for a code
        ' in a given year gets 1.
        If oldPripad > 0 Then
            xxxCisloPZ = CInt(Uow.Evaluate(Of tPripad)(CriteriaOperator.Parse("Max(CisloPZ)"), lkriteria)) + 1
        End If

        Dim VelkostCisla As Integer = 4
        ' Below 1000, the number is padded to four digits: 7 becomes Right("000007", 4) = "0007".
        If xxxCisloPZ > 999 Then
            VelkostCisla = Len(xxxCisloPZ)
        End If

        ' With Kod "AB" and number 42, the result is "AB_0042_" followed by the two-digit year
        ' from Today.
        Me.Cislo = Kategoria.Kod & "_" & Right("00000" & xxxCisloPZ.ToString(), VelkostCisla) & "_" & Today.ToString("yy")


    End Sub
End Class
