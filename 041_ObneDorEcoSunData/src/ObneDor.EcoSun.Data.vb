' Defines two mirrored stock documents, a PI and a VI, plus two non-persistent print wrappers
' built around a VI. The PI and VI can point to each other through Protidoklad. When a
' transfer-type document is saved, SpracujDoklad creates the counterpart in the same unit of work
' if it is missing, decides which side is the source via ZdrojPrevodu, and passes the counterpart
' to the base transfer routine. Deleting a transfer-type document also deletes its counterpart,
' after setting flags that stop the cascade from coming back. The wrappers collect a VI, its
' damaged and scrap VIs and their items for reports.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' ParentTable mapping stores this class's fields in the table of its base class, so a PI is one
''' row type among the other tDokladPIVI descendants.
''' </summary>
<Aplikacia(eAplikaciaTyp.Sklad), MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable), NazovTabulky("Interná príjemka", "Interné príjemky"), VXOznac()>
Public Class tDokladPI
    Inherits tDokladPIVI

#Region "Edit forms"

    <NonPersistent>
    Public Shared EditForm As Type


#End Region ' Edit forms

#Region "Published attributes"

    Public Overrides ReadOnly Property ZakazanePoliaZauctSkl As String()
        Get
            ' Sklad, Protisklad and Protidoklad are put ahead of the base list; Concat keeps
            ' duplicates, so a name the base already lists appears twice.
            Dim zakazanePolia As String() = New String() {NameOf(Sklad), NameOf(Protisklad), NameOf(Protidoklad)}
            Return zakazanePolia.Concat(MyBase.ZakazanePoliaZauctSkl).ToArray()
        End Get
    End Property

    Private _protidoklad As tDokladVI
    ''' <summary>
    ''' ClearReference ties this member to the ClearReferences override below, which is what empties
    ''' it when the linked VI goes away.
    ''' </summary>
    <ClearReference, ShowInGrid(ObneDor.Fw.Data.InGrid.Hide), DXDisplayName(GetType(tDokladPI), "EcoSunDataRes", "Protidoklad", "Protidoklad"), Nekopirovat()>
    Public Property Protidoklad As tDokladVI
        Get
            Return _protidoklad
        End Get
        Set(ByVal value As tDokladVI)
            ' Going through SetPropertyValue lets XPO track the change and persist the link;
            ' writing _protidoklad directly would bypass change tracking.
            SetPropertyValue(NameOf(Protidoklad), _protidoklad, value)
        End Set
    End Property

    <NonPersistent, ShowInGrid(ObneDor.Fw.Data.InGrid.Never), DXDisplayName(GetType(tDokladPI), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener"), GroupField("Čísla")> Public Overrides ReadOnly Property CisloDokladuPreScan() As String
        Get
            ' Builds the scanner number by prefixing the document number, e.g. Cislo 42 gives
            ' "PI-42".
            Return $"PI-{Cislo}"
        End Get
    End Property

    Public Overrides ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            Return GetKontacieSkl
        End Get
    End Property

    ''' <summary>
    ''' True when at least one tUdalostZaznam row has DokladOid equal to this document's Oid,
    ''' Udalost 2 and Typ 115; the iif turns the count into a Boolean, and as a PersistentAlias the
    ''' condition can also be used in criteria.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacPI", "Tlač PI"), PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=115].Count() > 0, True, False)")>
    Public ReadOnly Property TlacPI As Boolean
        Get
            ' The DirectCast relies on the alias always producing a Boolean, which the iif in the
            ' attribute guarantees.
            Return DirectCast(EvaluateAlias(NameOf(TlacPI)), Boolean)
        End Get
    End Property


#End Region

#Region "Config values"
    <NonPersistent()> Public KopirovatSarze As Boolean
#End Region ' Config values

#Region "Constructor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Registers a tDokladPIValidator for this type in the global validator list and attaches
        ' what PridajValidator returns to this instance.
        InitValidator(ValidatorGlobal.PridajValidator(New tDokladPIValidator(GetType(tDokladPI))))
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' With AplikacnaLogikaVypnuta set, the PI movement type and DL default are not applied, so
        ' the object keeps only what the base AfterConstruction set.
        If AplikacnaLogikaVypnuta Then Exit Sub
        Tpoh = eTpoh.PI
        DL = True
    End Sub

#End Region ' Constructor

#Region "Reset reference"
    'pri mazani protidokladu odstrani referenciu v doklade
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        ' Only a tDokladVI is handled here: its member is emptied and its KontrolovatReferencie
        ' switched off before the base handling runs; any other object goes straight to the base.
        If TypeOf theObject Is tDokladVI Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region

#Region "Lifetime methods"

    Protected Overrides Sub OnDeleting()
        ' The cascade only applies to transfer documents that actually have a counterpart.
        If (JePrevod() Or JePrevodVyroba()) And Protidoklad IsNot Nothing Then
            ' Makes KorekciaVyroby agree on both sides before deletion: if either side has it set,
            ' both end up set.
            If KorekciaVyroby Then
                Protidoklad.KorekciaVyroby = True
            ElseIf Protidoklad.KorekciaVyroby Then
                KorekciaVyroby = True
            End If
            ' Only the side whose counterpart is not yet ZdrojPrevodu starts the cascade. Setting
            ' ZdrojPrevodu on both sides before Protidoklad.Delete() means the counterpart's own
            ' OnDeleting finds this document already flagged and does not delete back.
            ' MazemDokladAjProtidoklad makes the next OnSaving on each side skip SpracujDoklad.
            If Not Protidoklad.ZdrojPrevodu Then
                ZdrojPrevodu = True
                Protidoklad.MazemDokladAjProtidoklad = True
                Protidoklad.ZdrojPrevodu = True
                MazemDokladAjProtidoklad = True
                Protidoklad.Delete()
            End If
        End If

        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnSaving()
        ' Posted documents, and documents with application logic off, only run the base save, so
        ' the transfer, pricing and movement-code adjustments below never touch them.
        If AplikacnaLogikaVypnuta OrElse BolUctovany() Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' A save that follows a cascading delete uses up the MazemDokladAjProtidoklad flag instead
        ' of rebuilding the counterpart; clearing it lets later saves process normally.
        If MazemDokladAjProtidoklad = False Then
            SpracujDoklad()
        Else : MazemDokladAjProtidoklad = False
        End If

        ' Typ and its TypPohybu are dereferenced without null checks, so they must be set before a
        ' logic-enabled save. A new code-153 document whose type has NovyVyraditZoSkladu starts
        ' with DL off; the DL-off branch below then keeps VyradenyZoSkladu set.
        If NovyZaznam AndAlso Typ.NovyVyraditZoSkladu AndAlso Typ.TypPohybu.Kod = 153 Then
            DL = False
            VyradenyZoSkladu = True
        End If

        ' For movement code 153 with DL on, the out-of-stock flag is cleared unless the
        ' Jaldebex configuration is active. With DL off it is always set.
        If DL AndAlso Typ.TypPohybu.Kod = 153 Then
            If Not AplikaciaDataEcoSun.SpolocneAppData.Jaldebex Then 'V TEJTO KONFIGURÁCII DOSTANE DO KONTROLY
                VyradenyZoSkladu = False
            End If

        ElseIf DL = False AndAlso Typ.TypPohybu.Kod = 153 Then
            VyradenyZoSkladu = True
        End If

        ' The base save runs after the flags are settled, so it sees the final DL and
        ' VyradenyZoSkladu values.
        MyBase.OnSaving()


    End Sub

    ''' <summary>
    ''' Each block resets ZdrojPrevodu, then either creates and back-links a new counterpart, making
    ''' this side the source, or makes this side the source only when the existing counterpart is
    ''' not. It then lets the base routine fill the counterpart. If Typ.JePrevod and
    ''' JePrevodVyroba() are both true, both blocks run on the same counterpart.
    ''' </summary>
    Protected Sub SpracujDoklad()
        If Typ.JePrevod Then
            ZdrojPrevodu = False
            If Protidoklad Is Nothing Then
                ' Creating the counterpart in Uow keeps it in the same unit of work as this
                ' document, so both commit together.
                Protidoklad = New tDokladVI(Uow)
                Protidoklad.Protidoklad = Me
                ZdrojPrevodu = True
            Else
                If Not Protidoklad.ZdrojPrevodu Then ZdrojPrevodu = True
            End If
            MyBase.SpracujPrevod(Protidoklad)
        End If
        If JePrevodVyroba() Then 'VYROBA -> SKLAD
            ZdrojPrevodu = False
            If Protidoklad Is Nothing Then
                Protidoklad = New tDokladVI(Uow)
                Protidoklad.Protidoklad = Me
                ZdrojPrevodu = True
            Else
                If Not Protidoklad.ZdrojPrevodu Then ZdrojPrevodu = True
            End If
            MyBase.SpracujPrevodVyroba(Protidoklad)
            'border interného dokladu výroby na sklad
            Protidoklad.SetModified()
        End If
        'CENY VYROBKOV 151
        If Typ?.TypPohybu?.Kod = 151 Then
            ' Repricing runs on every logic-enabled save of a code-151 document, after any
            ' transfer processing.
            Me.PrecenenieVyrobkov151()
        End If

    End Sub

#End Region

#Region "B152a"

    'Mala by sa vyskladnovat naraz, kedze sa moze objavit vyskladnenie v jednom dni 60 vyrobkov, avsak sklade je ich viac.
    'Priklad 10X na sklade A a 50 poloziek na sklade B => az preprava prejde na stredisko v inom čase a na inom sklade
    'Ak by sa nepreuctoval nancas jeden z dokladov, bol by problem
    'Vypocet je taky ze posefme cenovku a rovno sa vypocita jej priemerná cena - tak bude na oboch skladoch rovnaka.
    Private Sub PrecenenieVyrobkov151()

        ' No item is repriced while PrepocetCienVyrobnejVydajky is Neprebieha.
        If PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Neprebieha Then Exit Sub

        ' Items without a stock card, or whose card type is not Výrobok, are skipped.
        For Each pol As tPolFS In Polozky
            If pol.SkladKarta Is Nothing Then Continue For
            If pol.SkladKarta.Typ <> eTypKarty.Výrobok Then Continue For
            If pol?.SkladKarta IsNot Nothing Then
                ' One CenyNaKarte instance is created lazily and reused for all items. Its price
                ' level, unbound-stock flag and bottom-up calculation mode are reset from each
                ' item before PripravPoliaPreCenuKarty, and it is placed on Uow.PomocnyObjekt
                ' before the card price is read.
                If CenyNaKarte Is Nothing Then CenyNaKarte = New CenyNaKarte(False)
                CenyNaKarte.CenovaHladina = pol.DokladFS.Typ.AkaCena
                CenyNaKarte.SkladNeviazany = pol.SkladKarta.Sklad.Neviazany
                CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
                CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                Uow.PomocnyObjekt = CenyNaKarte


                ' A Kalkulačná price type takes VyrobokCena from the card; any other type takes
                ' PlatnaCena. Either value becomes the item's CenaBezDph.
                If pol.DokladFS.Typ.AkaCena = eAkaCenaTyp.Kalkulačná Then
                    pol.CenaBezDph = pol.SkladKarta.VyrobokCena
                Else
                    pol.CenaBezDph = pol.SkladKarta.PlatnaCena
                End If

            End If
        Next

    End Sub

    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        ' Adds a date-bound permission check to the base delete/write check, under a right name
        ' specific to PI; the VI class uses its own name.
        OpravnenieMimoSystemovyDatum("FENREVEL_OpravaMimoDatumVystaveniaPI")
    End Sub
#End Region

End Class

''' <summary>
''' Mirrors tDokladPI with the counterpart typed as tDokladPI; only the differences are commented
''' below.
''' </summary>
<Aplikacia(eAplikaciaTyp.Sklad), MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable), NazovTabulky("Interná výdajka", "Interné výdajky"), VXOznac()>
Public Class tDokladVI
    Inherits tDokladPIVI
#Region "Edit forms"

    <NonPersistent> Public Shared EditForm As Type


#End Region ' Edit forms

#Region "Published attributes"

    Public Overrides ReadOnly Property ZakazanePoliaZauctSkl As String()
        Get
            Dim zakazanePolia As String() = New String() {NameOf(Sklad), NameOf(Protisklad), NameOf(Protidoklad)}
            Return zakazanePolia.Concat(MyBase.ZakazanePoliaZauctSkl).ToArray()
        End Get
    End Property

    Private _protidoklad As tDokladPI
    <ClearReference, ShowInGrid(ObneDor.Fw.Data.InGrid.Hide), DXDisplayName(GetType(tDokladVI), "EcoSunDataRes", "Protidoklad", "Protidoklad"), Nekopirovat()>
    Public Property Protidoklad As tDokladPI
        Get
            Return _protidoklad
        End Get
        Set(ByVal value As tDokladPI)
            SetPropertyValue(NameOf(Protidoklad), _protidoklad, value)
        End Set
    End Property

    <NonPersistent, ShowInGrid(ObneDor.Fw.Data.InGrid.Never), DXDisplayName(GetType(tDokladVI), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener"), GroupField("Čísla")> Public Overrides ReadOnly Property CisloDokladuPreScan() As String
        Get
            ' Same scheme with a VI prefix, e.g. Cislo 42 gives "VI-42".
            Return $"VI-{Cislo}"
        End Get
    End Property

    Public Overrides ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            Return GetKontacieSkl
        End Get
    End Property


    ''' <summary>
    ''' Same alias shape as TlacPI, but it matches event records with Typ 114.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacVI", "Tlač VI"), PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=114].Count() > 0, True, False)")>
    Public ReadOnly Property TlacVI As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacVI)), Boolean)
        End Get
    End Property

#End Region


#Region "Config values"
    <NonPersistent()> Public VyradZoSkladuProtidoklad As Boolean
#End Region ' Config values

#Region "Constructor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDokladVIValidator(GetType(tDokladVI))))
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If AplikacnaLogikaVypnuta Then Exit Sub
        Tpoh = eTpoh.VI
        DL = True
    End Sub

#End Region ' Constructor

#Region "Reset reference"

    'pri mazani protidokladu odstrani referenciu v doklade
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object

        ' Empties the link held by a PI that points at this VI, the reverse of the PI class's
        ' override.
        If TypeOf theObject Is tDokladPI Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region

#Region "Lifetime methods"

    Protected Overrides Sub OnDeleting()
        ' Same two-way delete cascade as in tDokladPI.OnDeleting, with this class's flags.
        If (JePrevod() Or JePrevodVyroba()) And Protidoklad IsNot Nothing Then
            If KorekciaVyroby Then
                Protidoklad.KorekciaVyroby = True
            ElseIf Protidoklad.KorekciaVyroby Then
                KorekciaVyroby = True
            End If
            If Not Protidoklad.ZdrojPrevodu Then
                ZdrojPrevodu = True
                Protidoklad.MazemDokladAjProtidoklad = True
                Protidoklad.ZdrojPrevodu = True
                MazemDokladAjProtidoklad = True
                Protidoklad.Delete()
            End If
        End If

        'pri mazani internej výdajky sa prevzaté náhradné objednávky vrátia do stavu na odoslanie
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex = True Then
            ' The target state is found by a Contains match on Popis, so any state whose
            ' description contains that text can be returned; if none matches, no orders are
            ' changed.
            Dim StavOD As tStavOD = Uow.FindObject(Of tStavOD)(CriteriaOperator.FromLambda(Of tStavOD)(Function(s) s.Popis.Contains("Na odoslanie")))
            If StavOD IsNot Nothing Then
                ' Only linked orders of type tDokladODPFV are considered, and only those whose
                ' state description is exactly "Prevzaté" are moved back; StavOD?. lets an order
                ' without a state pass without error.
                For Each objedn As tDokladODPFV In (From o As tDokladOPF2FS In Objednavky Where TypeOf o.Objednavka Is tDokladODPFV Select CType(o.Objednavka, tDokladODPFV))
                    If objedn.StavOD?.Popis = "Prevzaté" Then
                        objedn.StavOD = StavOD
                    End If
                Next
            End If
        End If


        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnSaving()

        If AplikacnaLogikaVypnuta OrElse BolUctovany() Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Unlike the PI side, a save of an object already marked deleted also skips SpracujDoklad
        ' and clears the flag, so a deleted VI never creates or refreshes a counterpart.
        If MazemDokladAjProtidoklad = False And IsDeleted = False Then
            SpracujDoklad()
        Else : MazemDokladAjProtidoklad = False
        End If


        ' Code 253 plays the role that 153 plays on the PI side.
        If NovyZaznam AndAlso Typ.NovyVyraditZoSkladu AndAlso Typ.TypPohybu.Kod = 253 Then
            DL = False
            VyradenyZoSkladu = True
        End If


        ' There is no configuration exception here: for code 253, DL on always clears
        ' VyradenyZoSkladu and DL off always sets it.
        If DL AndAlso Typ.TypPohybu.Kod = 253 Then
            VyradenyZoSkladu = False
        ElseIf DL = False AndAlso Typ.TypPohybu.Kod = 253 Then
            VyradenyZoSkladu = True
        End If

        MyBase.OnSaving()
    End Sub

    Protected Sub SpracujDoklad()

        ' Typ?. yields Nothing when Typ is missing, which If treats as False, so a document
        ' without a type skips both blocks.
        If Typ?.JePrevod Then
            ZdrojPrevodu = False
            If Protidoklad Is Nothing Then
                Protidoklad = New tDokladPI(Uow)
                Protidoklad.Protidoklad = Me
                ZdrojPrevodu = True
            Else
                If Not Protidoklad.ZdrojPrevodu Then ZdrojPrevodu = True
            End If
            MyBase.SpracujPrevod(Protidoklad)
            Protidoklad.SetModified()
        End If


        ' Unlike the PI side, the production-transfer routine is triggered by Typ.JePrevodRozpad.
        ' A type that is both JePrevod and JePrevodRozpad runs both blocks on the same
        ' counterpart.
        If Typ?.JePrevodRozpad Then
            ZdrojPrevodu = False
            If Protidoklad Is Nothing Then
                Protidoklad = New tDokladPI(Uow)
                Protidoklad.Protidoklad = Me
                ZdrojPrevodu = True
            Else
                If Not Protidoklad.ZdrojPrevodu Then ZdrojPrevodu = True
            End If
            MyBase.SpracujPrevodVyroba(Protidoklad)
            Protidoklad.SetModified()
        End If

    End Sub
#End Region

#Region "B152a"

    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        OpravnenieMimoSystemovyDatum("FENREVEL_OpravaMimoDatumVystaveniaVI")
    End Sub

#End Region

End Class

''' <summary>
''' Report object that holds references to a VI, its damaged and scrap VIs and their items as three
''' separate lists, without merging lines.
''' </summary>
<NonPersistent(), VisibleForReport>
Public Class tTlacakInternyDokladWelsalio
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Sub New(ByVal session As UnitOfWorkSun, ByVal hlavnyDoklad As tDokladVI)
        Me.New(session)
        If hlavnyDoklad Is Nothing Then Throw New ArgumentNullException(NameOf(hlavnyDoklad))
        ' The related documents are loaded through this wrapper's Session by key, so the main VI
        ' must belong to that same session.
        If Not Object.ReferenceEquals(session, CType(hlavnyDoklad, DevExpress.Xpo.PersistentBase).Session) Then Throw New ArgumentException("Doklad musí patriť do session tlačových dát.", NameOf(hlavnyDoklad))

        _Doklad = hlavnyDoklad
        ' Related documents are looked up by member name through metadata, so a VI class without
        ' these members simply yields Nothing.
        _DokladPoskodene = DajSuvisiaciDoklad(hlavnyDoklad, "DokladPoskodene")
        _DokladSrot = DajSuvisiaciDoklad(hlavnyDoklad, "DokladSrot")

        ' Each list keeps the order of its document's Polozky; a related document that is missing
        ' leaves its list empty.
        PridajPolozky(_Polozky, _Doklad)
        PridajPolozky(_PolozkyPoskodene, _DokladPoskodene)
        PridajPolozky(_PolozkySrot, _DokladSrot)
    End Sub

    Public ReadOnly Property Doklad As tDokladVI
        Get
            Return _Doklad
        End Get
    End Property

    Public ReadOnly Property DokladPoskodene As tDokladVI
        Get
            Return _DokladPoskodene
        End Get
    End Property

    Public ReadOnly Property DokladSrot As tDokladVI
        Get
            Return _DokladSrot
        End Get
    End Property

    Public ReadOnly Property Polozky As List(Of tPolFS)
        Get
            Return _Polozky
        End Get
    End Property

    Public ReadOnly Property PolozkyPoskodene As List(Of tPolFS)
        Get
            Return _PolozkyPoskodene
        End Get
    End Property

    Public ReadOnly Property PolozkySrot As List(Of tPolFS)
        Get
            Return _PolozkySrot
        End Get
    End Property

    Private Function DajSuvisiaciDoklad(ByVal hlavnyDoklad As tDokladVI, ByVal nazovClena As String) As tDokladVI
        ' A member that does not exist gives Nothing instead of an exception from GetMemberValue.
        If CType(hlavnyDoklad, DevExpress.Xpo.PersistentBase).ClassInfo.FindMember(nazovClena) Is Nothing Then Return Nothing

        Dim odkaz As Object = CType(hlavnyDoklad, DevExpress.Xpo.XPBaseObject).GetMemberValue(nazovClena)
        ' Only a Guid other than Guid.Empty counts as a link; a member holding an object reference
        ' or anything else yields Nothing.
        If Not TypeOf odkaz Is Guid Then Return Nothing

        Dim oid As Guid = CType(odkaz, Guid)
        If oid = Guid.Empty Then Return Nothing

        Return Session.GetObjectByKey(Of tDokladVI)(oid)
    End Function

    Private Shared Sub PridajPolozky(ByVal ciel As List(Of tPolFS), ByVal zdroj As tDokladVI)
        If zdroj Is Nothing Then Exit Sub

        For Each polozka As tPolFS In zdroj.Polozky
            ciel.Add(polozka)
        Next
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' An empty LogString gives this transient report object no log text.
            Return String.Empty
        End Get
    End Property

    Dim _Doklad As tDokladVI
    Dim _DokladPoskodene As tDokladVI
    Dim _DokladSrot As tDokladVI
    Dim _Polozky As List(Of tPolFS) = New List(Of tPolFS)
    Dim _PolozkyPoskodene As List(Of tPolFS) = New List(Of tPolFS)
    Dim _PolozkySrot As List(Of tPolFS) = New List(Of tPolFS)

End Class

''' <summary>
''' Report object that merges a VI and its damaged and scrap VIs into one row per catalog item, with
''' a separate quantity column for each source document.
''' </summary>
<NonPersistent(), VisibleForReport>
Public Class tTlacakNavratkaWelsalio
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Sub New(ByVal session As UnitOfWorkSun, ByVal hlavnyDoklad As tDokladVI)
        Me.New(session)
        If hlavnyDoklad Is Nothing Then Throw New ArgumentNullException(NameOf(hlavnyDoklad))
        If Not Object.ReferenceEquals(session, CType(hlavnyDoklad, DevExpress.Xpo.PersistentBase).Session) Then Throw New ArgumentException("Doklad musí patriť do session tlačových dát.", NameOf(hlavnyDoklad))

        _Doklad = hlavnyDoklad
        ' NameOf yields this wrapper's own property names, which are then looked up as member
        ' names on the VI.
        _DokladPoskodene = DajSuvisiaciDoklad(NameOf(DokladPoskodene))
        _DokladSrot = DajSuvisiaciDoklad(NameOf(DokladSrot))
        ' "DokladSrot2" is tried only when DokladSrot gives no document.
        If _DokladSrot Is Nothing Then _DokladSrot = DajSuvisiaciDoklad("DokladSrot2")

        ' Deleted or missing documents are left out of the prefetch. For the rest, PreFetch loads
        ' items with their catalog units, card catalog units and units in bulk, so building rows
        ' does not query item by item.
        Dim dokladyNaPrefetch As New List(Of tDokladVI)
        For Each doklad As tDokladVI In New tDokladVI() {_Doklad, _DokladPoskodene, _DokladSrot}
            If doklad IsNot Nothing AndAlso Not doklad.IsDeleted Then dokladyNaPrefetch.Add(doklad)
        Next
        session.PreFetch(Of tDokladVI)(dokladyNaPrefetch,
          "Polozky.Katalog.MJ",
          "Polozky.SkladKarta.Katalog.MJ",
          "Polozky.MJ")

        ' Keyed by catalog, or by the item itself when it has no catalog, so lines for the same
        ' catalog across all three documents share one row.
        Dim riadky As New Dictionary(Of XPObjectObneDor, tTlacakNavratkaWelsalioPolozka)
        ' The druh argument picks the quantity column: 0 for the main VI, 1 for damaged, 2 for
        ' scrap.
        PridajPolozky(_Doklad, 0, riadky)
        PridajPolozky(_DokladPoskodene, 1, riadky)
        PridajPolozky(_DokladSrot, 2, riadky)
    End Sub

    Public ReadOnly Property Doklad As tDokladVI
        Get
            Return _Doklad
        End Get
    End Property

    Public ReadOnly Property DokladPoskodene As tDokladVI
        Get
            Return _DokladPoskodene
        End Get
    End Property

    Public ReadOnly Property DokladSrot As tDokladVI
        Get
            Return _DokladSrot
        End Get
    End Property

    Public ReadOnly Property Polozky As List(Of tTlacakNavratkaWelsalioPolozka)
        Get
            Return _Polozky
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Returns zdroj unchanged if it already holds wrappers. Otherwise it builds one wrapper per
    ''' VI, each created with that VI's own Uow, and every element must be a tDokladVI or the For
    ''' Each cast fails.
    ''' </summary>
    Public Shared Function PripravKolekciu(ByVal zdroj As XPCollectionSunDisplay) As XPCollectionSunDisplay
        If zdroj Is Nothing Then Throw New ArgumentNullException(NameOf(zdroj))
        If zdroj.ObjectType Is GetType(tTlacakNavratkaWelsalio) Then Return zdroj

        Dim tlacDoklad As New XPCollectionSunDisplay(zdroj.Session, GetType(tTlacakNavratkaWelsalio), False)
        For Each doklad As tDokladVI In zdroj
            tlacDoklad.Add(New tTlacakNavratkaWelsalio(doklad.Uow, doklad))
        Next
        Return tlacDoklad
    End Function

    Private Function DajSuvisiaciDoklad(ByVal nazovClena As String) As tDokladVI
        If CType(Doklad, DevExpress.Xpo.PersistentBase).ClassInfo.FindMember(nazovClena) Is Nothing Then Return Nothing

        Dim odkaz As Object = CType(Doklad, DevExpress.Xpo.XPBaseObject).GetMemberValue(nazovClena)
        If Not TypeOf odkaz Is Guid OrElse CType(odkaz, Guid) = Guid.Empty Then Return Nothing

        Return Session.GetObjectByKey(Of tDokladVI)(CType(odkaz, Guid))
    End Function

    Private Sub PridajPolozky(ByVal zdroj As tDokladVI, ByVal druh As Integer, ByVal riadky As Dictionary(Of XPObjectObneDor, tTlacakNavratkaWelsalioPolozka))
        ' Deleted documents and deleted items add nothing.
        If zdroj Is Nothing OrElse zdroj.IsDeleted Then Exit Sub

        For Each polozka As tPolFS In zdroj.Polozky
            If polozka.IsDeleted Then Continue For

            Dim katalog As tKatalog = polozka.Katalog
            ' Falls back to the stock card's catalog when the item has no catalog of its own.
            If katalog Is Nothing Then katalog = polozka.SkladKarta?.Katalog
            Dim kluc As XPObjectObneDor = If(katalog IsNot Nothing, CType(katalog, XPObjectObneDor), polozka)
            Dim riadok As tTlacakNavratkaWelsalioPolozka = Nothing
            If Not riadky.TryGetValue(kluc, riadok) Then
                ' Rows are numbered in order of first appearance. For example, main items for
                ' catalogs A and B plus scrap items for A and C give rows A=1, B=2, C=3, and row A
                ' receives both quantities.
                riadok = New tTlacakNavratkaWelsalioPolozka(Uow, polozka, katalog, Polozky.Count + 1)
                riadky.Add(kluc, riadok)
                Polozky.Add(riadok)
            End If

            ' The main VI's Vydaj is negated into the first column, while damaged and scrap
            ' quantities go positive into the second and third. For example, main Vydaj 5 and
            ' scrap Vydaj 2 on one catalog call PridajMnozstvo(-5,0,0) and then (0,0,2) on the
            ' same row.
            Select Case druh
                Case 0
                    riadok.PridajMnozstvo(-polozka.Vydaj, 0, 0)
                Case 1
                    riadok.PridajMnozstvo(0, polozka.Vydaj, 0)
                Case 2
                    riadok.PridajMnozstvo(0, 0, polozka.Vydaj)
            End Select
        Next
    End Sub

    Dim _Doklad As tDokladVI
    Dim _DokladPoskodene As tDokladVI
    Dim _DokladSrot As tDokladVI
    Dim _Polozky As List(Of tTlacakNavratkaWelsalioPolozka) = New List(Of tTlacakNavratkaWelsalioPolozka)
End Class
