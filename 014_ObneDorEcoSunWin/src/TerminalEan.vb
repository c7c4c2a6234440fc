' Connects the application to handheld barcode terminals: it exports catalog and warehouse data to
' them, sends documents to them and imports documents back from them. The shared routines pick a
' terminal type, either passed in or from the terminals switched on (asking the user when more
' than one is), and build the matching subclass. They call Inicializacia and stop if it fails;
' otherwise they call the overridable export or import method, write the resulting notes to the
' log and show them in a list dialog. The instance view builders give subclasses XPO views of
' cards, organizations, customer cards, cases, extra units, extra EANs and batches, each with
' fixed column aliases.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Base for the terminal variants; the shared factory routines only ever construct
''' TerminalEanBrinotiaHT682, TerminalEanBrinotiaHT630 or TerminalEanAndroidDorraTix and use them
''' through the overridable members below.
''' </summary>
Public MustInherit Class TerminalEan
    Protected ReadOnly AWE As AplikaciaWinEcoSun
    Protected ReadOnly ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' ZapisLog writes nothing while this is Nothing, so logging happens only once it has been set.
    ''' </summary>
    Protected LogSubor As FileInfo

    ''' <summary>
    ''' Starts as the construction time; ImportDokladov and Synchronizacia overwrite it before
    ''' importing, so derived code reading DatumDoklad during an import gets the chosen document
    ''' date.
    ''' </summary>
    Protected _DatumDoklad As Date = Now
    Protected ReadOnly Property DatumDoklad As Date
        Get
            Return _DatumDoklad
        End Get
    End Property

    ''' <summary>
    ''' Cache of {expression path, alias} pairs for card views; built on first access and then
    ''' reused for the life of the instance.
    ''' </summary>
    Private _ZoznamKartaViewProperties As List(Of String())

    ''' <summary>
    ''' The first element of each pair is the path the view evaluates and the second is the column
    ''' name consumers read, so the aliases must stay stable even where the paths differ.
    ''' </summary>
    Private ReadOnly Property ZoznamKartaViewProperties(ByVal pAkaCena As eAkaCenaTyp, ByVal pNeviazany As Boolean) As List(Of String())
        Get
            If Me._ZoznamKartaViewProperties Is Nothing Then
                Me._ZoznamKartaViewProperties = New List(Of String())
                Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Oid), NameOf(tKarta.Oid)})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Oid)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Oid))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.EAN)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.EAN))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.GTIN)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.GTIN))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}.{2}", NameOf(tKarta.Katalog), NameOf(tKatalog.MJ), NameOf(tMJ.Kod)), String.Format("{0}.{1}.{2}", NameOf(tKarta.Katalog), NameOf(tKatalog.MJ), NameOf(tMJ.Kod))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.JKPOV)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.JKPOV))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}", NameOf(tKarta.Stav)), String.Format("{0}", NameOf(tKarta.Stav))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), String.Format("{0}.{1}", NameOf(tKarta.Sklad), NameOf(tSklad.Cislo))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.MaSarze)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.MaSarze))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.MaVyrobneCisla)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.MaVyrobneCisla))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tKarta.SkladovaPozicia), NameOf(tSkladovaPozicia.Nazov)), String.Format("{0}.{1}", NameOf(tKarta.SkladovaPozicia), NameOf(tSkladovaPozicia.Nazov))})
                ' For the receipt and issue units the path ends in .Konstanta while the alias
                ' drops it, so the column named Katalog.PrijmovaMJ (or Katalog.VydajovaMJ) holds
                ' that unit's constant, not the unit object.
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}.{2}", NameOf(tKarta.Katalog), NameOf(tKatalog.PrijmovaMJ), NameOf(tMjPV.Konstanta)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.PrijmovaMJ))})
                Me._ZoznamKartaViewProperties.Add(New String() {String.Format("{0}.{1}.{2}", NameOf(tKarta.Katalog), NameOf(tKatalog.VydajovaMJ), NameOf(tMjPV.Konstanta)), String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.VydajovaMJ))})

                ' Exposes the XPO object type name under the alias ObjectType.
                Me._ZoznamKartaViewProperties.Add(New String() {"ObjectType.TypeName", "ObjectType"})

                ' Both branches produce the same five aliases (CenaBezNakup, CenaDphNakup,
                ' CenaBezPredaj, CenaDphPredaj, CenaSkladova), so readers never need to know where
                ' a price came from. For an unbound warehouse the purchase prices come from the
                ' card itself and the sale prices from card properties named
                ' CenaBezDph{n}Neviazana; otherwise all prices come from the catalog.
                If pNeviazany Then
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.CenaNakupBezDph), "CenaBezNakup"})
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.CenaNakupSDph), "CenaDphNakup"})
                    ' The number in the property name is the numeric value of pAkaCena; for
                    ' example, if it converts to 2 the path becomes CenaBezDph2Neviazana here, or
                    ' Katalog.CenaBezDph2 in the other branch.
                    Me._ZoznamKartaViewProperties.Add(New String() {String.Format("CenaBezDph{0}Neviazana", Convert.ToInt32(pAkaCena)), "CenaBezPredaj"})
                    Me._ZoznamKartaViewProperties.Add(New String() {String.Format("CenaDph{0}Neviazana", Convert.ToInt32(pAkaCena)), "CenaDphPredaj"})
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.CenaPriem12), "CenaSkladova"})
                Else
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.CenaNakupBezDph), "CenaBezNakup"})
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.CenaNakupSDph), "CenaDphNakup"})
                    Me._ZoznamKartaViewProperties.Add(New String() {String.Format("Katalog.CenaBezDph{0}", Convert.ToInt32(pAkaCena)), "CenaBezPredaj"})
                    Me._ZoznamKartaViewProperties.Add(New String() {String.Format("Katalog.CenaDph{0}", Convert.ToInt32(pAkaCena)), "CenaDphPredaj"})
                    Me._ZoznamKartaViewProperties.Add(New String() {NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.CenaPriem12), "CenaSkladova"})
                End If
            End If
            Return Me._ZoznamKartaViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for organization views; built once on first access and reused.
    ''' </summary>
    Private _ZoznamOrganizaciaViewProperties As List(Of String())

    Private ReadOnly Property ZoznamOrganizaciaViewProperties() As List(Of String())
        Get
            If Me._ZoznamOrganizaciaViewProperties Is Nothing Then
                Me._ZoznamOrganizaciaViewProperties = New List(Of String())
                Me._ZoznamOrganizaciaViewProperties.Add(New String() {NameOf(tOrganizacia.Oid), NameOf(tOrganizacia.Oid)})
                Me._ZoznamOrganizaciaViewProperties.Add(New String() {String.Format("{0}", NameOf(tOrganizacia.Nazov)), String.Format("{0}", NameOf(tOrganizacia.Nazov))})
                Me._ZoznamOrganizaciaViewProperties.Add(New String() {String.Format("{0}", NameOf(tOrganizacia.ICO)), String.Format("{0}", NameOf(tOrganizacia.ICO))})
                Me._ZoznamOrganizaciaViewProperties.Add(New String() {String.Format("{0}", NameOf(tOrganizacia.TypPartnera)), String.Format("{0}", NameOf(tOrganizacia.TypPartnera))})
            End If
            Return Me._ZoznamOrganizaciaViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for customer card views, including the person's full name and
    ''' the organization name.
    ''' </summary>
    Private _ZoznamZakaznickaKartaViewProperties As List(Of String())

    Private ReadOnly Property ZoznamZakaznickaKartaViewProperties() As List(Of String())
        Get
            If Me._ZoznamZakaznickaKartaViewProperties Is Nothing Then
                Me._ZoznamZakaznickaKartaViewProperties = New List(Of String())
                Me._ZoznamZakaznickaKartaViewProperties.Add(New String() {NameOf(tZakaznickaKarta.Oid), NameOf(tZakaznickaKarta.Oid)})
                Me._ZoznamZakaznickaKartaViewProperties.Add(New String() {NameOf(tZakaznickaKarta.Cislo), NameOf(tZakaznickaKarta.Cislo)})
                Me._ZoznamZakaznickaKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tZakaznickaKarta.Osoba), NameOf(tOsoba.CeleMeno)), String.Format("{0}.{1}", NameOf(tZakaznickaKarta.Osoba), NameOf(tOsoba.CeleMeno))})
                Me._ZoznamZakaznickaKartaViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tZakaznickaKarta.Organizacia), NameOf(tOrganizacia.Nazov)), String.Format("{0}.{1}", NameOf(tZakaznickaKarta.Organizacia), NameOf(tOrganizacia.Nazov))})
            End If
            Return Me._ZoznamZakaznickaKartaViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for case views, with the organization name flattened into one
    ''' column.
    ''' </summary>
    Private _ZoznamPripadViewProperties As List(Of String())

    Private ReadOnly Property ZoznamPripadViewProperties() As List(Of String())
        Get
            If Me._ZoznamPripadViewProperties Is Nothing Then
                Me._ZoznamPripadViewProperties = New List(Of String())
                Me._ZoznamPripadViewProperties.Add(New String() {NameOf(tPripad.Oid), NameOf(tPripad.Oid)})
                Me._ZoznamPripadViewProperties.Add(New String() {NameOf(tPripad.Cislo), NameOf(tPripad.Cislo)})
                Me._ZoznamPripadViewProperties.Add(New String() {NameOf(tPripad.Popis), NameOf(tPripad.Popis)})
                Me._ZoznamPripadViewProperties.Add(New String() {NameOf(tPripad.Typ), NameOf(tPripad.Typ)})
                Me._ZoznamPripadViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tPripad.Organizacia), NameOf(tOrganizacia.Nazov)), String.Format("{0}.{1}", NameOf(tPripad.Organizacia), NameOf(tOrganizacia.Nazov))})
            End If
            Return Me._ZoznamPripadViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for extra unit views; Katalog is fetched as a reference, not
    ''' flattened to a field.
    ''' </summary>
    Private _ZoznamDalsieMJViewProperties As List(Of String())

    Private ReadOnly Property ZoznamDalsieMJViewProperties() As List(Of String())
        Get
            If Me._ZoznamDalsieMJViewProperties Is Nothing Then
                Me._ZoznamDalsieMJViewProperties = New List(Of String())
                Me._ZoznamDalsieMJViewProperties.Add(New String() {NameOf(tMjPV.Oid), NameOf(tMjPV.Oid)})
                Me._ZoznamDalsieMJViewProperties.Add(New String() {NameOf(tMjPV.Katalog), NameOf(tMjPV.Katalog)})
                Me._ZoznamDalsieMJViewProperties.Add(New String() {NameOf(tMjPV.Ean), NameOf(tMjPV.Ean)})
                Me._ZoznamDalsieMJViewProperties.Add(New String() {NameOf(tMjPV.Typ), NameOf(tMjPV.Typ)})
                Me._ZoznamDalsieMJViewProperties.Add(New String() {String.Format("{0}.{1}", NameOf(tMjPV.MJ), NameOf(tMJ.Kod)), String.Format("{0}.{1}", NameOf(tMjPV.MJ), NameOf(tMJ.Kod))})
            End If
            Return Me._ZoznamDalsieMJViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for extra EAN views.
    ''' </summary>
    Private _ZoznamDalsieEANViewProperties As List(Of String())

    Private ReadOnly Property ZoznamDalsieEANViewProperties() As List(Of String())
        Get
            If Me._ZoznamDalsieEANViewProperties Is Nothing Then
                Me._ZoznamDalsieEANViewProperties = New List(Of String())
                Me._ZoznamDalsieEANViewProperties.Add(New String() {NameOf(tEANKarty.Oid), NameOf(tEANKarty.Oid)})
                Me._ZoznamDalsieEANViewProperties.Add(New String() {NameOf(tEANKarty.Katalog), NameOf(tEANKarty.Katalog)})
                Me._ZoznamDalsieEANViewProperties.Add(New String() {NameOf(tEANKarty.Ean), NameOf(tEANKarty.Ean)})
            End If
            Return Me._ZoznamDalsieEANViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Cache of {path, alias} pairs for batch stock views: card, batch, expiry and stock.
    ''' </summary>
    Private _ZoznamSarzeViewProperties As List(Of String())

    Private ReadOnly Property ZoznamSarzeViewProperties() As List(Of String())
        Get
            If Me._ZoznamSarzeViewProperties Is Nothing Then
                Me._ZoznamSarzeViewProperties = New List(Of String())
                Me._ZoznamSarzeViewProperties.Add(New String() {NameOf(tKartaStavSarza.Oid), NameOf(tKartaStavSarza.Oid)})
                Me._ZoznamSarzeViewProperties.Add(New String() {NameOf(tKartaStavSarza.Karta), NameOf(tKartaStavSarza.Karta)})
                Me._ZoznamSarzeViewProperties.Add(New String() {NameOf(tKartaStavSarza.Sarza), NameOf(tKartaStavSarza.Sarza)})
                Me._ZoznamSarzeViewProperties.Add(New String() {NameOf(tKartaStavSarza.Exspiracia), NameOf(tKartaStavSarza.Exspiracia)})
                Me._ZoznamSarzeViewProperties.Add(New String() {NameOf(tKartaStavSarza.Stav), NameOf(tKartaStavSarza.Stav)})
            End If
            Return Me._ZoznamSarzeViewProperties
        End Get
    End Property

    ''' <summary>
    ''' Wraps the path in brackets as the property expression and uses pNazov as the column name; in
    ''' the DevExpress ViewProperty constructor the trailing False and True mean no grouping and
    ''' fetch the value, and SortDirection.None leaves the order unsorted.
    ''' </summary>
    Private Function VratViewProperty(ByVal pStlpec As String, ByVal pNazov As String) As ViewProperty
        Return New ViewProperty(pNazov, SortDirection.None, String.Format("[{0}]", pStlpec), False, True)
    End Function

    ''' <summary>
    ''' Terminal kinds; Nedefinovany is what VratTyp returns when none is available or the user
    ''' cancels the choice.
    ''' </summary>
    Public Enum eTyp
        Nedefinovany
        BrinotiaHT682
        BrinotiaHT630
        AndroidDorraTix
        ' s15g002n: the elcomm terminal of another version (002 uPanelGridKarta.3 lets it export with no warehouse)
        <ComponentModel.Browsable(False)> elcomm = 4
    End Enum

    ''' <summary>
    ''' pAWE must not be Nothing, because ADE is read from it at once.
    ''' </summary>
    Public Sub New(ByVal pAWE As AplikaciaWinEcoSun)
        Me.AWE = pAWE
        Me.ADE = pAWE.AplikaciaDataEcoSun
    End Sub

#Region "Virtual"


    ''' <summary>
    ''' Zisti, že funkcia je integrovaná s terminálom.
    ''' </summary>
    ''' <param name="pChyba"></param>
    ''' <returns></returns>
    Public Overridable Function Inicializacia(ByRef pChyba As String) As Boolean
        ' Default accepts every call with an empty error text; a derived class overrides it to
        ' report why the terminal cannot be used, and callers stop with a message when it returns
        ' False.
        pChyba = String.Empty
        Return True
    End Function

    ''' <summary>
    ''' Default reports failure with a new empty note list; since pChyby is ByRef, the caller's
    ''' variable ends up pointing at this list. The log still gets written, but the caller shows no
    ''' list dialog because there are no notes.
    ''' </summary>
    Public Overridable Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby = New List(Of ListRiadok)()
        Return False
    End Function

    ''' <summary>
    ''' Default for sending documents: returns False with a new empty list, so ExportZoznamDokladov
    ''' logs a failure and shows nothing.
    ''' </summary>
    Public Overridable Function ExportDokladyVsetko(ByVal pDoklady As List(Of tDoklad), ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby = New List(Of ListRiadok)()
        Return False
    End Function

    ''' <summary>
    ''' Default for importing items into one document: returns False with an empty list; no routine
    ''' in this class calls it.
    ''' </summary>
    Public Overridable Function ImportPolozkyVsetko(ByVal pDoklad As tDoklad, ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby = New List(Of ListRiadok)()
        Return False
    End Function

    ''' <summary>
    ''' Default for importing all documents: returns False with an empty list, which ImportDokladov
    ''' and Synchronizacia log as a failed import.
    ''' </summary>
    Public Overridable Function ImportDokladyVsetko(ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby = New List(Of ListRiadok)()
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Builds one log block in memory, then passes it to Subory.StrToFile in a single call. pOznamy
    ''' must not be Nothing, because the loop dereferences it.
    ''' </summary>
    Public Sub ZapisLog(ByVal pNadpis As String, ByVal pOznamy As List(Of ListRiadok), ByVal pVysledok As Boolean)
        If LogSubor Is Nothing Then Exit Sub

        Dim lText As New StringWriter
        ' Header: the current timestamp, the task title and the computer ID in brackets.
        lText.WriteLine(String.Format("{0:dd.MM.yyyy HH:mm:ss} {1} [{2}]", Now, pNadpis, Systemove.VratPocitacID()))
        For Each iOznam In pOznamy
            ' One indented line per note: the type, then the text, then the remark.
            lText.WriteLine(String.Format("  {0} - {1} {2}", iOznam.Typ, iOznam.Text, iOznam.Poznamka))
        Next
        lText.WriteLine("Úloha skončila " & If(pVysledok, "v poriadku.", "s chybou!"))
        ' The "---" line separates this block from the next one written to the same file.
        lText.WriteLine("---")
        Subory.StrToFile(lText.ToString(), LogSubor.FullName, True, "")
    End Sub

    ''' <summary>
    ''' Returns every card of the given warehouse whose validity allows use, with the card columns
    ''' for the chosen price level. pSklad must not be Nothing, since its Oid and Neviazany are
    ''' read.
    ''' </summary>
    Public Function VratKartyView(ByVal pUow As UnitOfWorkEcoSun, ByVal pSklad As tSklad, ByVal pAkaCena As eAkaCenaTyp) As XpViewSun
        Dim lView As XpViewSun
        Dim lCritSklad As CriteriaOperator
        Dim lCritPlatnost As CriteriaOperator

        ' Any price level outside Cena_1 to Cena_8 falls back to Cena_1, so the price paths always
        ' use one of those eight levels; the empty first Case keeps in-range values unchanged.
        Select Case pAkaCena
            Case eAkaCenaTyp.Cena_1 To eAkaCenaTyp.Cena_8
            Case Else
                pAkaCena = eAkaCenaTyp.Cena_1
        End Select

        lCritSklad = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tKarta.Sklad), NameOf(tSklad.Oid)), pSklad.Oid)
        ' Keeps cards that are valid, not valid after sell-out, or not to be ordered, plus cards
        ' with no validity set; every other validity value is excluded.
        lCritPlatnost = CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?) Or ({2} = ?) Or (IsNullOrEmpty({3}))", NameOf(tKarta.PlatnostKarty), NameOf(tKarta.PlatnostKarty), NameOf(tKarta.PlatnostKarty), NameOf(tKarta.PlatnostKarty)),
                                               ePlatnostKarty.PlatnaKarta, ePlatnostKarty.NeplatnaPoVypredani, ePlatnostKarty.Neobjednavat)
        ' Both the warehouse and the validity conditions must hold.
        lView = New XpViewSun(pUow, GetType(tKarta), String.Empty, lCritSklad And lCritPlatnost)

        ' Unbound warehouses take the card-level price paths; see the note on
        ' ZoznamKartaViewProperties.
        For Each iProperty In Me.ZoznamKartaViewProperties(pAkaCena, pSklad.Neviazany)
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' Builds the same columns as VratKartyView for one card, queried by its Oid and its warehouse
    ''' Oid in the card's own unit of work. Returns Nothing unless exactly one row matches;
    ''' pKarta.Sklad must be set.
    ''' </summary>
    Public Function VratKartaViewRecord(ByVal pKarta As tKarta, ByVal pAkaCena As eAkaCenaTyp) As ViewRecord
        Dim lRecord As ViewRecord = Nothing
        Dim lView As XpViewSun

        ' Same clamping as in VratKartyView, so out-of-range price levels become Cena_1.
        Select Case pAkaCena
            Case eAkaCenaTyp.Cena_1 To eAkaCenaTyp.Cena_8
            Case Else
                pAkaCena = eAkaCenaTyp.Cena_1
        End Select

        lView = New XpViewSun(pKarta.Uow, GetType(tKarta), String.Empty,
                              CriteriaOperator.Parse(String.Format("({0} = ?) And ({1}.{2} = ?)", NameOf(tKarta.Oid), NameOf(tKarta.Sklad), NameOf(tSklad.Oid)), pKarta.Oid, pKarta.Sklad.Oid))

        For Each iProperty In Me.ZoznamKartaViewProperties(pAkaCena, pKarta.Sklad.Neviazany)
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        ' Zero rows, for example when the card's warehouse no longer matches, leaves the result at
        ' Nothing.
        If lView.Count = 1 Then lRecord = lView(0)

        Return lRecord
    End Function

    ''' <summary>
    ''' Returns the organizations that are not marked invalid, filtered by partner type according to
    ''' the two flags.
    ''' </summary>
    Public Function VratOrganizacieView(ByVal pUow As UnitOfWorkEcoSun, ByVal pOdberatelia As Boolean, ByVal pDodavatelia As Boolean) As XpViewSun
        Dim lView As XpViewSun
        Dim lCritPlatny As CriteriaOperator
        Dim lCritTyp As CriteriaOperator = Nothing

        ' A null or empty Neplatny counts as valid, the same as False.
        lCritPlatny = CriteriaOperator.Parse(String.Format("({0} = False) Or (IsNullOrEmpty({1}))", NameOf(tOrganizacia.Neplatny), NameOf(tOrganizacia.Neplatny)))

        ' Spolu is included whenever either flag is set, so a partner that is both customer and
        ' supplier appears in every non-empty selection. For example, with pOdberatelia only, the
        ' filter is Odberatel Or Spolu.
        If pOdberatelia AndAlso pDodavatelia Then
            lCritTyp = CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?) Or ({2} = ?)", NameOf(tOrganizacia.TypPartnera), NameOf(tOrganizacia.TypPartnera), NameOf(tOrganizacia.TypPartnera)),
                                              EnumTypPartnera.Odberatel, EnumTypPartnera.Dodavatel, EnumTypPartnera.Spolu)
        ElseIf pOdberatelia AndAlso Not pDodavatelia Then
            lCritTyp = CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?)", NameOf(tOrganizacia.TypPartnera), NameOf(tOrganizacia.TypPartnera)),
                                              EnumTypPartnera.Odberatel, EnumTypPartnera.Spolu)
        ElseIf Not pOdberatelia AndAlso pDodavatelia Then
            lCritTyp = CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?)", NameOf(tOrganizacia.TypPartnera), NameOf(tOrganizacia.TypPartnera)),
                                              EnumTypPartnera.Dodavatel, EnumTypPartnera.Spolu)
        ElseIf Not pOdberatelia AndAlso Not pDodavatelia Then
            ' With both flags off, the constant False criterion makes the view return no rows
            ' rather than all of them.
            lCritTyp = CriteriaOperator.Parse("False")
        End If

        ' The four branches cover every combination of the two flags, so lCritTyp is always
        ' assigned here.
        lView = New XpViewSun(pUow, GetType(tOrganizacia), String.Empty, lCritPlatny And lCritTyp)

        For Each iProperty In Me.ZoznamOrganizaciaViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' No filter: every customer card is included, using the customer card column list.
    ''' </summary>
    Public Function VratZakaznickeKartyView(ByVal pUow As UnitOfWorkEcoSun) As XpViewSun
        Dim lView As New XpViewSun(pUow, GetType(tZakaznickaKarta), String.Empty, CType(Nothing, CriteriaOperator))

        For Each iProperty In Me.ZoznamZakaznickaKartaViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' Only cases linked to an organization are returned, so the flattened organization name column
    ''' has a source.
    ''' </summary>
    Public Function VratPripadyView(ByVal pUow As UnitOfWorkEcoSun) As XpViewSun
        Dim lView As New XpViewSun(pUow, GetType(tPripad), String.Empty, CriteriaOperator.Parse(String.Format("Not IsNull({0})", NameOf(tPripad.Organizacia))))

        For Each iProperty In Me.ZoznamPripadViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' Keeps extra units that have a catalog, an EAN and a unit, and whose Typ equals 1; rows that
    ''' fail any of these conditions are left out.
    ''' </summary>
    Public Function VratDalsieMJView(ByVal pUow As UnitOfWorkEcoSun) As XpViewSun
        Dim lView As New XpViewSun(pUow, GetType(tMjPV), String.Empty,
                                   CriteriaOperator.Parse(String.Format("(Not IsNull({0})) And ({1} = 1) And (Not IsNullOrEmpty({2})) And (Not IsNull({3}))", NameOf(tMjPV.Katalog), NameOf(tMjPV.Typ), NameOf(tMjPV.Ean), NameOf(tMjPV.MJ))))

        For Each iProperty In Me.ZoznamDalsieMJViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' Keeps extra EAN rows that have both a catalog link and a non-empty EAN.
    ''' </summary>
    Public Function VratDalsieEANView(ByVal pUow As UnitOfWorkEcoSun) As XpViewSun
        Dim lView As New XpViewSun(pUow, GetType(tEANKarty), String.Empty,
                                   CriteriaOperator.Parse(String.Format("(Not IsNull({0})) And (Not IsNullOrEmpty({1}))", NameOf(tEANKarty.Katalog), NameOf(tEANKarty.Ean))))

        For Each iProperty In Me.ZoznamDalsieEANViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

    ''' <summary>
    ''' Keeps batch stock rows that have both a card and a non-empty batch.
    ''' </summary>
    Public Function VratSarzeView(ByVal pUow As UnitOfWorkEcoSun) As XpViewSun
        Dim lView As New XpViewSun(pUow, GetType(tKartaStavSarza), String.Empty,
                                   CriteriaOperator.Parse(String.Format("(Not IsNull({0})) And (Not IsNullOrEmpty({1}))", NameOf(tKartaStavSarza.Karta), NameOf(tKartaStavSarza.Sarza))))

        For Each iProperty In Me.ZoznamSarzeViewProperties
            lView.Properties.Add(VratViewProperty(iProperty(0), iProperty(1)))
        Next

        Return lView
    End Function

#Region "Shared static"

    ''' <summary>
    ''' True when any of the three terminal kinds is switched on. All three checks run even after
    ''' one has matched.
    ''' </summary>
    Public Shared Function VratJeZapnuty(ByVal pADE As AplikaciaDataEcosun) As Boolean
        Dim lZapnuty As Boolean
        If TerminalEanBrinotiaHT682.VratJeZapnuty(pADE) Then lZapnuty = True
        If TerminalEanBrinotiaHT630.VratJeZapnuty(pADE) Then lZapnuty = True
        If TerminalEanAndroidDorraTix.VratJeZapnuty(pADE) Then lZapnuty = True
        Return lZapnuty
    End Function

    ''' <summary>
    ''' Counts the switched-on terminals and remembers the last one found. For example, if only
    ''' HT630 is on, lPocet is 1 and HT630 is returned; if HT682 and AndroidDorraTix are both on,
    ''' lPocet is 2 and the user chooses.
    ''' </summary>
    Public Shared Function VratTyp(ByVal pAWE As AplikaciaWinEcoSun) As eTyp
        Dim lTyp As eTyp = eTyp.Nedefinovany
        Dim lNasiel As eTyp = eTyp.Nedefinovany
        Dim lPocet As Int32
        Dim lFrm As VyberTerminalEan

        If TerminalEanBrinotiaHT682.VratJeZapnuty(pAWE.AplikaciaDataEcoSun) Then
            lPocet += 1
            lNasiel = eTyp.BrinotiaHT682
        End If

        If TerminalEanBrinotiaHT630.VratJeZapnuty(pAWE.AplikaciaDataEcoSun) Then
            lPocet += 1
            lNasiel = eTyp.BrinotiaHT630
        End If

        If TerminalEanAndroidDorraTix.VratJeZapnuty(pAWE.AplikaciaDataEcoSun) Then
            lPocet += 1
            lNasiel = eTyp.AndroidDorraTix
        End If

        Select Case lPocet
            Case 1
                lTyp = lNasiel
            ' With more than one terminal on, the user chooses in VyberTerminalEan; cancelling
            ' leaves lTyp at Nedefinovany, which callers treat as no terminal defined.
            Case Is > 1
                lFrm = New VyberTerminalEan(pAWE)
                If lFrm.ShowDialog = DialogResult.OK Then
                    lTyp = lFrm.Typ
                End If
            Case Else
                lTyp = eTyp.Nedefinovany
        End Select

        Return lTyp
    End Function

    ''' <summary>
    ''' Checks whether the application's active year differs from the current one and, if so, asks
    ''' the user to accept the last day of that year as the document date. Returns False only when
    ''' the user declines. pDatumDokladov is reset to Nothing first and stays that way when no
    ''' question is asked.
    ''' </summary>
    Public Shared Function VratSpustenieInyRok(ByVal pADE As AplikaciaDataEcosun, ByRef pDatumDokladov As Date) As Boolean
        Dim lVysledok As Boolean = True
        Dim lPredvolenyDatum As Date

        pDatumDokladov = Nothing

        ' For a calendar year, the year text must be numeric and different from the current year;
        ' a non-numeric year skips the question and returns True.
        If pADE.ROT.AppRok.JeKalendarny Then
            If IsNumeric(pADE.ROT.AppRok.Rok) Then
                If Convert.ToInt32(pADE.ROT.AppRok.Rok) <> Now.Year Then
                    ' The proposed date is month 12, day 31 of the application's year.
                    lPredvolenyDatum = New Date(Convert.ToInt32(pADE.ROT.AppRok.Rok), 12, 31)
                    If Info.Yn({"Operácia je spúšťaná v inom ako aktuálnom roku!", $"Importované doklady budú <b>zapísané do roku {lPredvolenyDatum.Year}</b> s dátumom {lPredvolenyDatum:d}, pokračovať?"}) Then
                        pDatumDokladov = lPredvolenyDatum
                    Else
                        lVysledok = False
                    End If
                End If
            End If
        Else
            ' For a non-calendar year, the question is asked only when today falls outside that
            ' year, and the proposed date is the year's end date.
            If Not pADE.ROT.AppRok.ObsahujeDatum(Today) Then
                lPredvolenyDatum = pADE.ROT.AppRok.RokuKoniec.Date
                If Info.Yn({"Operácia je spúšťaná v inom ako aktuálnom roku!", $"Importované doklady budú <b>zapísané do roku {lPredvolenyDatum.Year}</b> s dátumom {lPredvolenyDatum:d}, pokračovať?"}) Then
                    pDatumDokladov = lPredvolenyDatum
                Else
                    lVysledok = False
                End If
            End If
        End If

        Return lVysledok
    End Function

    ''' <summary>
    ''' Exports the code lists to the terminal. Passing pTerminalTyp skips VratTyp, and with it any
    ''' selection dialog; otherwise an undefined type stops with a message.
    ''' </summary>
    Public Shared Sub ExportCiselnikov(ByVal pAWE As AplikaciaWinEcoSun, ByVal pSkladOid As Guid,
                                       Optional ByVal pTerminalTyp As eTyp = eTyp.Nedefinovany)

        Dim lAkaFunc As TerminalEan
        Dim lChyba As String = String.Empty
        Dim lOznamy As New List(Of ListRiadok)
        Dim lVysledok As Boolean
        Dim lTyp As eTyp
        If pTerminalTyp <> eTyp.Nedefinovany Then
            lTyp = pTerminalTyp
        Else
            lTyp = VratTyp(pAWE)
            If lTyp = eTyp.Nedefinovany Then
                Info.Zakaz({"Export číselníkov do prenosného terminálu nie je možný!", "Nie je definovaný typ prenosného terminálu!"})
                Exit Sub
            End If
        End If

        ' Nedefinovany cannot reach this point, and any other unhandled kind, such as elcomm, ends
        ' the routine silently.
        Select Case lTyp
            Case eTyp.BrinotiaHT682
                lAkaFunc = New TerminalEanBrinotiaHT682(pAWE)
            Case eTyp.BrinotiaHT630
                lAkaFunc = New TerminalEanBrinotiaHT630(pAWE)
            Case eTyp.AndroidDorraTix
                lAkaFunc = New TerminalEanAndroidDorraTix(pAWE)
            Case Else
                Exit Sub
        End Select
        ' Nothing is exported or logged when initialization fails; the message shows the
        ' subclass's error text.
        If Not lAkaFunc.Inicializacia(lChyba) Then
            Info.Zakaz({"Export číselníkov do prenosného terminálu nie je možný!", lChyba})
            Exit Sub
        End If

        lVysledok = lAkaFunc.ExportKartyVsetko(pSkladOid, lOznamy)
        ' The log is written whether or not the export succeeded; the list dialog below appears
        ' only when there are notes.
        lAkaFunc.ZapisLog("Export číselníkov", lOznamy, lVysledok)

        If lOznamy.Count > 0 Then
            ' The list headline reflects the result flag, and the notes follow as rows.
            ListInicializacia("Prenosný terminál", If(lVysledok, "Export číselníkov bol úspešný.", "Export číselníkov zlyhal!"), True, Integer.MinValue, Integer.MaxValue)
            For Each iOznam In lOznamy
                ListRiadokPridat(iOznam)
            Next
            ListShowDialog(False)
        End If

    End Sub

    ''' <summary>
    ''' Export dokladov na prenosny terminal
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="pAWE"></param>
    ''' <param name="pUow">Objekt UOW zoznamu dokladov</param>
    ''' <param name="pGridView">Objekt gridView, ktorý je naplneny tymi dokladmi</param>
    Public Shared Sub ExportZoznamDokladov(Of T)(ByVal pAWE As AplikaciaWinEcoSun, ByVal pUow As UnitOfWorkSun, ByVal pGridView As DevExpress.XtraGrid.Views.Grid.GridView)

        ' Only assigned in the Select Case below; every branch that leaves it Nothing exits first.
        Dim lAkaFunc As TerminalEan = Nothing
        Dim lVybraneDoklady As List(Of T)
        Dim lChyba As String
        Dim lOznamy As List(Of ListRiadok)
        Dim lVysledok As Boolean

        ' Asks which documents to send, with the current setting preselected; cancelling ends the
        ' routine before any terminal is chosen.
        Dim lVyber As New FormVyberZGridu(pAWE, pGridView.GridControl.FindForm, "Výber dokladov", "OK", False, False, False, False, eTypVyberu.Nastavene)

        ' Adds a whole-grid option to the lookup and renames it for documents.
        lVyber.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VsetkoVGride)
        lVyber.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.VsetkoVGride}, {"Všetky doklady v zozname"})
        lVyber.BLookUpEditTypVyberu.EditValue = eTypVyberu.Nastavene

        If lVyber.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Select Case CType(lVyber.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.IteracnieZnacky
                lVybraneDoklady = New List(Of T)
                ' The marks option ignores the grid and queries pUow for every T whose OznacX
                ' equals "X".
                Dim lZnacky As New XPCollectionSun(Of T)(pUow, CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), {"X"}))
                For Each iDoklad In lZnacky
                    lVybraneDoklady.Add(iDoklad)
                Next

            Case eTypVyberu.VsetkoVGride
                lVybraneDoklady = New List(Of T)
                ' Takes every data row in the grid's current row order.
                For i As Int32 = 0 To pGridView.DataRowCount - 1
                    lVybraneDoklady.Add(pGridView.GetRow(i))
                Next
            ' Any other choice, including the preset one, uses the grid's selected rows.
            Case Else

                lVybraneDoklady = New List(Of T)
                Dim selectedRowHandles As Integer() = pGridView.GetSelectedRows()

                For Each iIndex As Integer In selectedRowHandles
                    lVybraneDoklady.Add(pGridView.GetRow(iIndex))
                Next


        End Select


        ' With nothing selected or found, falls back to the focused row when it is a data row
        ' (handle >= 0), so a single document can be sent without explicit selection.
        If lVybraneDoklady.Count = 0 Then
            If pGridView.FocusedRowHandle >= 0 Then
                lVybraneDoklady.Add(pGridView.GetRow(pGridView.FocusedRowHandle))
            End If
        End If

        ' The terminal type is resolved only after the documents are chosen, so the terminal
        ' selection dialog can appear after the document selection.
        Select Case VratTyp(pAWE)
            Case eTyp.Nedefinovany
                Info.Zakaz({"Odoslanie dokladov do prenosného terminálu nie je možný!", "Nie je definovaný typ prenosného terminálu!"})
                Exit Sub
            Case eTyp.BrinotiaHT682
                lAkaFunc = New TerminalEanBrinotiaHT682(pAWE)
            Case eTyp.BrinotiaHT630
                lAkaFunc = New TerminalEanBrinotiaHT630(pAWE)
            Case eTyp.AndroidDorraTix
                lAkaFunc = New TerminalEanAndroidDorraTix(pAWE)
            Case Else
                Exit Sub
        End Select

        lChyba = String.Empty
        lOznamy = New List(Of ListRiadok)
        If Not lAkaFunc.Inicializacia(lChyba) Then
            Info.Zakaz({"Odoslanie dokladov do prenosného terminálu nie je možný!", lChyba})
            Exit Sub
        End If

        ' Rows that are not tDoklad are dropped by OfType before the export.
        lVysledok = lAkaFunc.ExportDokladyVsetko(lVybraneDoklady.OfType(Of tDoklad).ToList, lOznamy)
        lAkaFunc.ZapisLog("Odoslanie dokladov", lOznamy, lVysledok)

        If lOznamy.Count > 0 Then
            ListInicializacia("Prenosný terminál", If(lVysledok, "Odoslanie dokladov bolo úspešné.", "Odoslanie dokladov zlyhalo!"), True, Integer.MinValue, Integer.MaxValue)
            For Each iOznam In lOznamy
                ListRiadokPridat(iOznam)
            Next
            ListShowDialog(False)
        End If


    End Sub

    ''' <summary>
    ''' Imports documents from the terminal chosen by VratTyp and then refreshes the active MDI
    ''' child so it shows the new data.
    ''' </summary>
    Public Shared Sub ImportDokladov(ByVal pAWE As AplikaciaWinEcoSun, ByVal pDatumDokladov As Date)

        Dim lAkaFunc As TerminalEan
        Dim lChyba As String
        Dim lOznamy As List(Of ListRiadok)
        Dim lVysledok As Boolean

        Select Case VratTyp(pAWE)
            Case eTyp.Nedefinovany
                Info.Zakaz({"Import dokladov z prenosného terminálu nie je možný!", "Nie je definovaný typ prenosného terminálu!"})
                Exit Sub
            Case eTyp.BrinotiaHT682
                lAkaFunc = New TerminalEanBrinotiaHT682(pAWE)
            Case eTyp.BrinotiaHT630
                lAkaFunc = New TerminalEanBrinotiaHT630(pAWE)
            Case eTyp.AndroidDorraTix
                lAkaFunc = New TerminalEanAndroidDorraTix(pAWE)
            Case Else
                Exit Sub
        End Select

        lChyba = String.Empty
        lOznamy = New List(Of ListRiadok)
        ' Initialization must succeed before the import date is set or any import runs.
        If Not lAkaFunc.Inicializacia(lChyba) Then
            Info.Zakaz({"Import dokladov z prenosného terminálu nie je možný!", lChyba})
            Exit Sub
        End If

        ' An empty pDatumDokladov means the current time is used as the document date; this must
        ' be set before ImportDokladyVsetko so the subclass reads the intended date.
        lAkaFunc._DatumDoklad = If(pDatumDokladov.IsEmpty(), Now, pDatumDokladov)
        lVysledok = lAkaFunc.ImportDokladyVsetko(lOznamy)
        lAkaFunc.ZapisLog("Import dokladov", lOznamy, lVysledok)

        ' Vypis vysledku prevzatia prichadzajucich dat
        If lOznamy.Count > 0 Then
            ListInicializacia("Prenosný terminál", If(lVysledok, "Import dokladov bol úspešný.", "Import dokladov zlyhal!"), True, Integer.MinValue, Integer.MaxValue)
            For Each iOznam In lOznamy
                ListRiadokPridat(iOznam)
            Next
            ListShowDialog(False)
        End If

        ' The refresh runs whether or not the import succeeded, but only when a main form exists.
        If AplikaciaWin.MainForm IsNot Nothing Then AplikaciaWin.MainForm.RefreshActiveMdiChild()
    End Sub


    ''' <summary>
    ''' Runs a document import followed by a code list export on one terminal instance, logging each
    ''' step separately and showing both note lists in one dialog.
    ''' </summary>
    Public Shared Sub Synchronizacia(ByVal pAWE As AplikaciaWinEcoSun, ByVal pSkladOid As Guid, ByVal pDatumDokladov As Date,
                                     Optional ByVal pTerminalTyp As eTyp = eTyp.Nedefinovany)

        Dim lAkaFunc As TerminalEan
        Dim lChyba As String = String.Empty
        Dim lOznamyKarty As New List(Of ListRiadok)
        Dim lOznamyDoklady As New List(Of ListRiadok)
        Dim lVysledok1 As Boolean
        Dim lVysledok2 As Boolean

        Dim lTyp As eTyp
        If pTerminalTyp <> eTyp.Nedefinovany Then
            lTyp = pTerminalTyp
        Else
            lTyp = VratTyp(pAWE)
            If lTyp = eTyp.Nedefinovany Then
                Info.Zakaz({"Synchronizácia prenosného terminálu nie je možná!", "Nie je definovaný typ prenosného terminálu!"})
                Exit Sub
            End If
        End If

        ' Same factory as the other routines; unhandled kinds end the routine silently.
        Select Case lTyp
            Case eTyp.BrinotiaHT682
                lAkaFunc = New TerminalEanBrinotiaHT682(pAWE)
            Case eTyp.BrinotiaHT630
                lAkaFunc = New TerminalEanBrinotiaHT630(pAWE)
            Case eTyp.AndroidDorraTix
                lAkaFunc = New TerminalEanAndroidDorraTix(pAWE)
            Case Else
                Exit Sub
        End Select

        If Not lAkaFunc.Inicializacia(lChyba) Then
            Info.Zakaz({"Synchronizácia prenosného terminálu nie je možná!", lChyba})
            Exit Sub
        End If

        ' The document date is set before the import, as in ImportDokladov.
        lAkaFunc._DatumDoklad = If(pDatumDokladov.IsEmpty(), Now, pDatumDokladov)
        ' The import runs first and the export second, and a failed import does not stop the
        ' export.
        lVysledok2 = lAkaFunc.ImportDokladyVsetko(lOznamyDoklady)
        lAkaFunc.ZapisLog("Import dokladov", lOznamyDoklady, lVysledok2)

        lVysledok1 = lAkaFunc.ExportKartyVsetko(pSkladOid, lOznamyKarty)
        lAkaFunc.ZapisLog("Export číselníkov", lOznamyKarty, lVysledok1)

        ' Oznamy zo spracovania
        If lOznamyKarty.Count + lOznamyDoklady.Count > 0 Then
            ' The headline reports success only when both steps succeeded; both results are
            ' already computed, so the non-short-circuit And just combines them.
            ListInicializacia("Prenosný terminál", If(lVysledok1 And lVysledok2, "Synchronizácia bola úspešná.", "Synchronizácia zlyhala!"), True, Integer.MinValue, Integer.MaxValue)
            If lOznamyKarty.Count > 0 Then
                ' Each non-empty group gets an information caption row.
                ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Export číselníkov:", String.Empty)
                For Each iOznam In lOznamyKarty
                    ListRiadokPridat(iOznam)
                Next
            End If
            ' A blank row separates the two groups only when both have notes.
            If lOznamyKarty.Count > 0 AndAlso lOznamyDoklady.Count > 0 Then
                ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            End If
            If lOznamyDoklady.Count > 0 Then
                ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Import dokladov:", String.Empty)
                For Each iOznam In lOznamyDoklady
                    ListRiadokPridat(iOznam)
                Next
            End If
            ListShowDialog(False)
        End If


    End Sub


#End Region

End Class
