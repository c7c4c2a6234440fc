' Edits one delivery route (tRozvoz) in a form that combines bound text fields, a map panel of
' pushpins and a child grid of the route's documents, with one RozvozEcoSunMapaGridHelper shared
' by the map and the grid. The constructor that takes EditDetailParametre calls InitProperties,
' which creates the helper, loads the own organization and binds every editor. On Load, Nacitat
' asks the map to compute and draw the route. When the route is finished, PrelozZakladneUdaje
' copies start, end, distance and duration back into the route, and the first finished route after
' a reload also pushes helper data into the map. Saving first turns the pushpins into the route's
' transit points, and setting AkyDokladJe arms a timer that attaches that document to the route.
Imports DevExpress.Data.Filtering
Imports DevExpress.Map
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class EditRozvoz
        Inherits _frmEditDetail

        ''' <summary>
        ''' Used with BeginInvoke to queue the capacity rebind and the route start recalculation, so
        ''' they run after the current event handler returns.
        ''' </summary>
        Public Delegate Sub InvokeDelegate()
        Public Delegate Sub RefresujData()

        ''' <summary>
        ''' Warning shown both when the route's start address has no coordinate and when the start
        ''' address picked in the lookup has none.
        ''' </summary>
        Public Const OznamBezSuradnic As String = "Adresa odkiaľ musí mať priradené GPS súradnice."

        ''' <summary>
        ''' Addresses of the own organization, filled in InitProperties and used as the source of
        ''' the start-address lookup.
        ''' </summary>
        Private ColAdresaDorucenia As XPCollectionSun

        ''' <summary>
        ''' The edited object cast to tRozvoz; every member below reads and writes the route through
        ''' this property.
        ''' </summary>
        Public ReadOnly Property Rozvoz As tRozvoz
            Get
                Return CType(Me.EditObject, tRozvoz)
            End Get
        End Property

        ''' <summary>
        ''' Document to attach to the route; it is stored here, and the attaching itself happens
        ''' later in NacitajNovyRozvoz on the timer tick.
        ''' </summary>
        Private _AkyDokladJe As tDokladVE

        Public Property AkyDokladJe As tDokladVE
            Get
                Return _AkyDokladJe
            End Get
            Set(value As tDokladVE)
                ' A new route gets a Guid before the document is attached, so the document and its
                ' pushpin can refer to a real route Oid.
                If Rozvoz.Oid = Guid.Empty Then
                    'Potrebujem aby novy rozvoz mal hned oid inak sa to nepáruje v postupe
                    Rozvoz.Oid = Guid.NewGuid
                End If
                _AkyDokladJe = value
                ' Only arms the timer; BTimer1_Tick turns it off again and does the attaching, so
                ' the setter itself never touches the map.
                Me.BTimer1.Enabled = True
            End Set
        End Property

        ''' <summary>
        ''' Own organization resolved in InitProperties; PriradDlRozvozu reads its invoicing
        ''' address, so that method needs InitProperties to have run first.
        ''' </summary>
        Private vlastOrgan As tOrganizacia

        ''' <summary>
        ''' Rebuilds the map from the route's stored transit points and asks the map to compute the
        ''' route, which later raises VypocitatRouteHotovo.
        ''' </summary>
        Private Sub Nacitat()
            Dim koly = Rozvoz.VratPrechodoveBodyPushPin
            UPanelMapaBing1.RouteVypocitatNakreslit(koly)
        End Sub

        ''' <summary>
        ''' Runs after the map has a route: copies the start and end texts, the distance unless
        ''' simplified routes are on, and the duration into the route, and also sets the matching
        ''' editors directly.
        ''' </summary>
        Private Sub PrelozZakladneUdaje()
            Rozvoz.Odkial = UPanelMapaBing1.TrasaOdkial
            Rozvoz.Kam = UPanelMapaBing1.TrasaKam
            Me.BTextEditKam.EditValue = Rozvoz.Kam
            'Vzdialenost sa pouziva ked sa zadava rocna kategória
            'Nema cenu to mat ked sa zadava len datum a vozidlo a cena paliva
            If Not DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
                Rozvoz.Vzdialenost = UPanelMapaBing1.TrasaVzdialenost
                Me.BTextEditVzdialenost.EditValue = Rozvoz.Vzdialenost
            End If

            Rozvoz.Trvanie = UPanelMapaBing1.TrasaTrvanie
            Me.BTimeSpanEditTrvanie.EditValue = Rozvoz.Trvanie
            ' In full mode, a start address without a coordinate shows the warning and then clicks
            ' BSimpleButton1, whose handler opens the route optimization form only when the route
            ' already has coordinates.
            If Rozvoz.AdresaOdkial IsNot Nothing AndAlso Rozvoz.AdresaOdkial.Suradnica Is Nothing AndAlso Not DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
                Dim oznam As String = OznamBezSuradnic
                Info.Vystraha(oznam)
                'Adresa odkial nemá priradenú suradnicu, uzivatel si zvolil lokalitu okolo vlastnej firmy ale nemáme určený bod odkial
                Me.BSimpleButton1.PerformClick()
                Return
            End If

        End Sub

        ''' <summary>
        ''' Order matters: the pushpins are saved as transit points first, then the route summary
        ''' fields are taken from the map.
        ''' </summary>
        Private Sub Ulozit()
            Rozvoz.VytvoritPrechodoveBody(UPanelMapaBing1.PushPinZoznam)
            PrelozZakladneUdaje()
        End Sub

        ''' <summary>
        ''' Designer constructor; it skips InitProperties, so the helper, vlastOrgan and the
        ''' bindings stay unset.
        ''' </summary>
        Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

        Sub New(EDP As EditDetailParametre)
            MyBase.New(EDP)
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Must follow InitializeComponent, because InitProperties binds and configures the
            ' controls that call creates.
            InitProperties()
        End Sub

        ''' <summary>
        ''' Attaches AkyDokladJe to the route; the document is looked up again by Oid in
        ''' EditUnitOfWork so it shares a session with the route.
        ''' </summary>
        Sub NacitajNovyRozvoz()
            Dim akyDoklad As tDokladVE = Nothing

            If Me.AkyDokladJe IsNot Nothing Then
                akyDoklad = Me.EditUnitOfWork.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid = ?", Me.AkyDokladJe.Oid))
                ' The grid gets the document Oid as a string even when the lookup below finds no
                ' object.
                Me.UPanelGridChild1.AktualnyDokladRozvozu = Me.AkyDokladJe.Oid.ToString
            End If
            If akyDoklad IsNot Nothing Then
                ' With a delivery coordinate the document is attached and drawn as an orange
                ' pushpin tagged with the document Oid, and its unloading minutes become the stop
                ' length of the pushpin's transit point.
                If akyDoklad.AdresaDorucenia IsNot Nothing AndAlso akyDoklad.AdresaDorucenia.Suradnica IsNot Nothing Then
                    PriradDlRozvozu(akyDoklad)
                    Dim nove As MapPushpin = UPanelMapaBing1.PushPinNakreslit(tRozvoz.VratPolohu(akyDoklad.AdresaDorucenia.Suradnica), True, ePushPinFarba.Oranzova)
                    If nove IsNot Nothing Then
                        MapaAzureBase.PushPinNastavID(nove, akyDoklad.Oid)
                        Dim prechodovyBod As MapaAzureBase.PrechodovyBod = TryCast(nove.Information, MapaAzureBase.PrechodovyBod)
                        If prechodovyBod IsNot Nothing Then
                            prechodovyBod.Zastavka = Convert.ToInt32(akyDoklad.TrvanieVykladkyVMin)
                        End If
                    End If
                Else
                    ' Without a coordinate the document is attached only in simplified mode; in
                    ' full mode it stays off the route.
                    If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
                        'Nie je mozne kontrolovat suradnice
                        Me.PriradDlRozvozu(akyDoklad)
                    End If
                End If
                ' The zoom is reset once the document is found, even when it was not attached.
                Me.UPanelMapaBing1.MapaFitZoom(0, False)
                If ParentPanel IsNot Nothing AndAlso TypeOf (ParentPanel) Is uPanelGridRozvozy Then
                    ' Sets a flag on the parent grid panel only when the parent is a
                    ' uPanelGridRozvozy.
                    DirectCast(ParentPanel, uPanelGridRozvozy).RobimNovyZRozvozozv = 2
                End If

            End If
        End Sub

        ''' <summary>
        ''' Links the document and route both ways, sets the route date, and resets the start
        ''' address to the own organization's invoicing address.
        ''' </summary>
        Private Sub PriradDlRozvozu(dokladek As tDokladVE)
            dokladek.Rozvoz = Rozvoz
            Dim datum As Date = dokladek.Datum
            ' Dates in the past are raised to the current time; for example, a document dated
            ' yesterday gives a route dated now, while one dated next week keeps its date.
            If datum < Now Then
                datum = Now()
            End If
            Rozvoz.DatumRozvoz = datum
            Rozvoz.Doklady.Add(dokladek)
            Rozvoz.AdresaOdkial = vlastOrgan.FakturacnaAdresa
        End Sub

        ''' <summary>
        ''' Rebinds the load and free-capacity fields and fills vehicle capacity; it is called on
        ''' load and after each vehicle change.
        ''' </summary>
        Private Sub NabindujRozvozAuto()
            ' The bindings are cleared first, since WinForms refuses a second binding to the same
            ' control property when this runs again.
            Me.BTextEditVyuzitaHmot.DataBindings.Clear()
            Me.BTextEditVyuzityObjem.DataBindings.Clear()
            Me.BTextEditVolnaHmot.DataBindings.Clear()
            Me.BTextEditVolnyObjem.DataBindings.Clear()
            BindXpoTextEdit(Me.BTextEditVyuzitaHmot, NameOf(Rozvoz.HmotnostNakladu))
            BindXpoTextEdit(Me.BTextEditVyuzityObjem, NameOf(Rozvoz.ObjemNakladu))
            BindXpoTextEdit(Me.BTextEditVolnaHmot, NameOf(Rozvoz.VolnaHmotnost))
            BindXpoTextEdit(Me.BTextEditVolnyObjem, NameOf(Rozvoz.VolnyObjem))

            ' Capacity is written directly rather than bound; with no vehicle both values become
            ' 0.
            If Rozvoz.Vozidlo IsNot Nothing Then
                Me.BTextEditUzitHmot.EditValue = Rozvoz.Vozidlo.Nosnost
                Me.BTextEditUzitObjem.EditValue = Rozvoz.Vozidlo.UloznyObjem
            Else
                Me.BTextEditUzitHmot.EditValue = 0
                Me.BTextEditUzitObjem.EditValue = 0
            End If
        End Sub
        ''' <summary>
        ''' Shared helper that keeps map pushpins and grid rows in step; the map, the grid and
        ''' several handlers here call it.
        ''' </summary>
        Private lRozvozEcoSunMapaGridHelper As RozvozEcoSunMapaGridHelper

        ''' <summary>
        ''' Stays False until Load has finished, so lookup and date events raised while the form is
        ''' being set up do nothing.
        ''' </summary>
        Private UzJeHotovy As Boolean = False
        ''' <summary>
        ''' Guid of a document passed in through the form parameters; Load focuses its grid row.
        ''' </summary>
        Private PomGuid As Guid?

        Private Sub InitProperties()

            ' The helper is built before anything else, because the form-parameter block below
            ' writes to it at once.
            lRozvozEcoSunMapaGridHelper = New RozvozEcoSunMapaGridHelper(UPanelGridChild1, Me.UPanelMapaBing1, Rozvoz)
            If Me.EDP IsNot Nothing Then
                If Me.EDP.FormParam IsNot Nothing Then
                    ' A document Guid is taken only when the parameter type is exactly tDokladVE.
                    If Me.EDP.FormParam.PomTyp Is GetType(tDokladVE) Then
                        Me.PomGuid = Me.EDP.FormParam.PomGuid
                        If PomGuid IsNot Nothing Then
                            Me.lRozvozEcoSunMapaGridHelper.AkyDokladJeGuid = PomGuid
                            Me.UPanelGridChild1.AktualnyDokladRozvozu = PomGuid.ToString
                        End If
                    End If
                End If
            End If


            vlastOrgan = DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Me.EditUnitOfWork)
            BindXpoTextEdit(BTextEditPopis, NameOf(tLinka.Popis))
            BindXpoTextEdit(BTextEditKod, NameOf(tLinka.Kod))
            BindXpoTextEdit(BTextEditDatum, NameOf(tRozvoz.DatumRozvoz))
            BindXpoTextEdit(BCalcEditCenaPaliva, NameOf(tRozvoz.CenaPaliva))

            ' The start-address lookup lists only addresses whose Organizacia is the own
            ' organization.
            Me.ColAdresaDorucenia = New XPCollectionSun(Me.EditUnitOfWork, GetType(tAdresa), CriteriaOperator.Parse("Organizacia=?", vlastOrgan))
            If Me.pBGridLookUpEditXnoAdresaDorucenia IsNot Nothing Then
                Me.BindXpoLookup(
                        Me.pBGridLookUpEditXnoAdresaDorucenia, NameOf(tAdresa.CelaAdresa),
                        Me.ColAdresaDorucenia, NameOf(tRozvoz.AdresaOdkial) & "!", {"Prevadzka.Nazov", NameOf(tAdresa.CelaAdresa)}
                    )
            End If
            BindXpoTextEdit(Me.BTextEditKam, NameOf(Rozvoz.Kam))
            BindXpoTextEdit(Me.BTextEditVzdialenost, NameOf(Rozvoz.Vzdialenost))
            BindXpoTextEdit(Me.BTimeSpanEditTrvanie, NameOf(Rozvoz.Trvanie))
            BindXpoTextEdit(Me.BTextEdit1, NameOf(Rozvoz.Text1))
            BindXpoTextEdit(Me.BTextEdit2, NameOf(Rozvoz.Text2))
            BindXpoTextEdit(Me.BTextEdit3, NameOf(Rozvoz.Text3))

            ' The helper is put in non-base mode before the child grid is initialised on the
            ' route's Doklady collection.
            lRozvozEcoSunMapaGridHelper.JeTrasZaklad = False
            UPanelGridChild1.InitAsChildEdit(Me.EditObject, NameOf(tRozvoz.Doklady), Nothing, Me.AplikaciaWin, True, Nothing, True)

            Dim vozCol As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tMotoroveVozidlo))
            Me.BindSearchLookUpEdit(
            BSearchLookUpEditLinqVozidlo, NameOf(tMotoroveVozidlo.SpzNazov), vozCol, NameOf(tRozvoz.Vozidlo) & "!",
            {
                NameOf(tMotoroveVozidlo.VozidloSpz),
                NameOf(tMotoroveVozidlo.VozidloNazov),
                NameOf(tMotoroveVozidlo.Nosnost),
                NameOf(tMotoroveVozidlo.UloznyObjem),
                $"{NameOf(tMotoroveVozidlo.VozidloDruh)}.{NameOf(tDruhVozidla.DruhVozidlaNazov)}"
            }, 0)

            ' The map's route start time comes from the route date as it is when the form is
            ' built; later date edits go through ZmenHodnotuTrasy.
            UPanelMapaBing1.TrasaDatumCasZaciatok = Rozvoz.DatumRozvoz
            UPanelMapaBing1.InitAsForm()
            UPanelMapaBing1.oSunMapaGridHelper = Me.lRozvozEcoSunMapaGridHelper
            Me.UPanelGridChild1.oSunMapaGridHelper = Me.lRozvozEcoSunMapaGridHelper
            UPanelMapaBing1.TypOkna = GetType(PanelMapaBingZastavkaEcoSun)
            UPanelMapaBing1.oAplikaciaData = Me.AplikaciaData
            ' Simplified mode hides two layout items, and the distance editor is read-only only in
            ' REDIT mode.
            If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
                Me.BTextEditVzdialenost.Properties.ReadOnly = Me.EditMod = EditMod.REDIT
                Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End Sub

        ''' <summary>
        ''' Load sequence: button states, map initialisation, route drawing, row focus, then the
        ''' start pushpin and vehicle bindings.
        ''' </summary>
        Private Sub OnEditRozvozLoaded(sender As Object, e As EventArgs) Handles Me.Load

            If Systemove.IsDesignMode Then
                Exit Sub
            End If

            ' Copying a line is allowed only for a new route, so it never rewrites an existing
            ' one.
            If Me.EditMod = EditMod.NEW Then
                'Len ak je nový záznam môže naplnenie vytvoriť z pôvodného zoznamu kópiu
                'inak by to išlo nad aj už hotovými touram
                Me.BSimpleButtonAddLinka.Enabled = True
            Else
                Me.BSimpleButtonAddLinka.Enabled = False
            End If

            ' In REDIT mode optimization and line copy are disabled and the map is made read-only.
            If Me.EditMod = EditMod.REDIT Then
                'Kontrola cez nameModel nestačila potrebujeme zakázať aj tlačítko ak sme v mode read only
                ',lebo nemáme name model (ak v apke je len jeden návrh editácie), ak je v detaile otvorený aj detail, nepovolí editovať, ale po otvorení detailu už bude editovat zabudne aktuálny stav read only
                BSimpleButton1.Enabled = False
                BSimpleButtonAddLinka.Enabled = False
                Me.UPanelMapaBing1.ReadOnly = True
            End If

            Me.UPanelMapaBing1.InitAsForm()
            LoadInitControls()


            ' Set before Nacitat so that the first finished route loads the helper data into the
            ' map once.
            PrveUrob = True
            Nacitat()
            If Me.PomGuid IsNot Nothing Then
                ' LocateByValue gives a data-source index, and GetRowHandle turns it into a row
                ' handle; a negative result means the row is missing and focus stays where it was.
                Dim handle As Integer = Me.UPanelGridChild1.GridView.LocateByValue("Oid", EDP.FormParam.PomGuid)
                If handle >= 0 Then Me.UPanelGridChild1.GridView.FocusedRowHandle = Me.UPanelGridChild1.GridView.GetRowHandle(handle)
            End If
            ' Set before PridelNovyBod, which does nothing while this is False.
            Me.UzJeHotovy = True
            If Me.EditMod = EditMod.NEW Then
                ' A new route with no pushpins gets its start pushpin from the address chosen in
                ' the lookup.
                If Me.UPanelMapaBing1.PushPinZoznam.Count = 0 Then
                    PridelNovyBod()
                End If
            End If

            Me.NabindujRozvozAuto()
            Me.lRozvozEcoSunMapaGridHelper.ZmenZaciatok()
            ' The button text follows from whether the start location already appears more than
            ' once among the pushpins.
            Me.NastavTextNavratovaAdresaAkcia(JePridanaVychodiskovaAdresaAkoNavratova)
            Me.UPanelGridChild1.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Sub


        ''' <summary>
        ''' Runs before the edit object is saved, so the transit points and summary fields match the
        ''' map when it is written.
        ''' </summary>
        Private Sub EditLinky_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
            Ulozit()
        End Sub

        ''' <summary>
        ''' Queues PrelozZakladneUdaje with BeginInvoke so it runs on the form's thread after the
        ''' event; UPanelMapaBing1_VypocitatRouteHotovo handles the same event.
        ''' </summary>
        Private Sub PanelMapaBing_VypocitatRouteHotovo(RouteVysledok As DevExpress.XtraMap.AzureRouteResult) Handles UPanelMapaBing1.VypocitatRouteHotovo
            Me.BeginInvoke(New RefresujData(AddressOf PrelozZakladneUdaje))
        End Sub

        Private Sub LoadInitControls()
        End Sub

        ''' <summary>
        ''' Lets the user pick a line and replaces the route's coordinates with copies of that
        ''' line's coordinates.
        ''' </summary>
        Private Sub BSimpleButtonAddLinka_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAddLinka.Click
            Dim GFP As New GridFormParametre With {
                .RezimFormu = eFormRezim.NORMAL
            }
            Using frm As New GridLinky(Me.AplikaciaWin, GFP)
                If frm.ShowDialog() = DialogResult.OK Then
                    'Odober Linku, ktora vznikla kopiovaním, bez pripojenia k DB
                    Dim LinkaVKopia As tLinka = CType(frm.GridPanel.VybranyObject, tLinka)
                    If LinkaVKopia IsNot Nothing Then
                        ' The chosen line comes from the dialog's own session, so it is looked up
                        ' again by Oid in this form's unit of work before it is assigned.
                        Dim NasaLinka As tLinka = Me.EditUnitOfWork.FindObject(Of tLinka)(CriteriaOperator.Parse("Oid=?", LinkaVKopia.Oid))
                        Me.Rozvoz.Linka = NasaLinka
                        If Me.Rozvoz.Suradnice.Count > 0 Then
                            ' Existing coordinates are deleted through the route's session before
                            ' the copies are added, so they are replaced, not appended.
                            DirectCast(Me.Rozvoz.Session, UnitOfWorkSun).Delete(Me.Rozvoz.Suradnice)
                        End If
                        For i As Integer = 0 To NasaLinka.Suradnice.Count - 1
                            Dim suradnica As tSuradnica = NasaLinka.Suradnice(i)
                            Dim suradnicaVNovom As tSuradnica = suradnica.Kopia
                            ' Each copy is pointed at this route before it is added to its
                            ' coordinates.
                            suradnicaVNovom.Trasa = Rozvoz
                            Me.Rozvoz.Suradnice.Add(suradnicaVNovom)
                        Next

                        Nacitat()
                    End If
                End If
                ' Clears the dialog's selection whatever the dialog result was.
                frm.GridPanel.VybranyObject = Nothing
            End Using
        End Sub
        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
            ' The optimization form opens only when the route has at least one coordinate;
            ' afterwards the map is cleared and redrawn from the route.
            If Me.Rozvoz IsNot Nothing AndAlso Me.Rozvoz.Suradnice?.Count > 0 Then
                Dim frm As New FormOptimalizaciaTrasy(Me.AplikaciaWin, Me.Rozvoz)
                frm.ShowDialog()
                Me.UPanelMapaBing1.MapaVymazatVsetko()
                Nacitat()
            End If
        End Sub
        ''' <summary>
        ''' Runs once per AkyDokladJe assignment: the timer turns itself off before attaching, and
        ''' the reset flag lets the next finished route reload helper data.
        ''' </summary>
        Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
            Me.BTimer1.Enabled = False
            NacitajNovyRozvoz()
            PrveUrob = True
        End Sub
        ''' <summary>
        ''' One-shot flag: set on load and after a timer-driven attach, and cleared by the first
        ''' finished route that follows.
        ''' </summary>
        Private PrveUrob As Boolean = False
        ''' <summary>
        ''' Consumes PrveUrob, so NacitajDataDoMapy runs only for the first route completed after
        ''' the flag was set, not after later recalculations.
        ''' </summary>
        Private Sub UPanelMapaBing1_VypocitatRouteHotovo(RouteVysledok As DevExpress.XtraMap.AzureRouteResult) Handles UPanelMapaBing1.VypocitatRouteHotovo
            If Me.lRozvozEcoSunMapaGridHelper IsNot Nothing Then
                If PrveUrob Then
                    PrveUrob = False
                    Me.lRozvozEcoSunMapaGridHelper.NacitajDataDoMapy()
                End If
            End If

        End Sub
        ''' <summary>
        ''' Puts the start pushpin at the address chosen in the lookup; pushpin index 0 is treated
        ''' as the start.
        ''' </summary>
        Private Sub PridelNovyBod()
            If Me.UzJeHotovy Then
                If DataSpolFun.MaHodnotu(Me.pBGridLookUpEditXnoAdresaDorucenia.EditValue) Then
                    Dim adresa As tAdresa = Me.pBGridLookUpEditXnoAdresaDorucenia.EditValue
                    If adresa IsNot Nothing Then
                        ' For an address without a coordinate the user is warned and can edit the
                        ' address; the returned address is looked up again in EditUnitOfWork and
                        ' used only if found.
                        If adresa.Suradnica Is Nothing Then
                            Dim oznam As String = OznamBezSuradnic
                            Info.Vystraha(oznam)
                            'Adresa odkial nemá priradenú suradnicu, uzivatel si zvolil lokalitu okolo vlastnej firmy ale nemáme určený bod odkial
                            'Adresu odkiaľ môže zmeniť na novu
                            Dim nAdresa As tAdresa = Nothing
                            Dim adresaRead As tAdresa = Nothing
                            AplikaciaWin.MainForm.SpustEditOknoEditObj(adresa, GetType(EditAdresa), Me.AplikaciaWin, Nothing, EditMod.EDIT, GetType(tAdresa), nAdresa, "", Nothing, Nothing, Nothing, True)
                            If nAdresa IsNot Nothing Then
                                adresaRead = Me.EditUnitOfWork.FindObject(Of tAdresa)(CriteriaOperator.Parse("Oid=?", nAdresa.Oid))
                            End If
                            If adresaRead IsNot Nothing Then
                                adresa = adresaRead
                            End If
                        End If
                    End If

                    If adresa IsNot Nothing Then
                        If adresa.Suradnica IsNot Nothing Then
                            ' An existing first pushpin is moved, and the route's Odkial is
                            ' updated from the map; otherwise a green pushpin is drawn, tagged
                            ' with the address Oid, with a zero stop.
                            If UPanelMapaBing1.PushPinZoznam.Count > 0 Then
                                Dim novy As MapPushpin = UPanelMapaBing1.PushPinZoznam(0)
                                If novy IsNot Nothing Then
                                    UPanelMapaBing1.PushPinAktualizovat(novy, tRozvoz.VratPolohu(adresa.Suradnica))
                                    Rozvoz.Odkial = UPanelMapaBing1.TrasaOdkial
                                End If
                            Else
                                Dim novy As MapPushpin = UPanelMapaBing1.PushPinNakreslit(tRozvoz.VratPolohu(adresa.Suradnica), True, ePushPinFarba.Zelena)
                                'Pripadna editacia noveho bodu
                                If novy IsNot Nothing Then
                                    MapaAzureBase.PushPinNastavID(novy, adresa.Oid)
                                    Dim body As MapaAzureBase.PrechodovyBod = TryCast(novy.Information, MapaAzureBase.PrechodovyBod)
                                    If body IsNot Nothing Then
                                        body.Zastavka = 0
                                    End If
                                End If
                            End If

                            ' Zooming happens only when the address ends up with a coordinate.
                            UPanelMapaBing1.MapaFitZoom(0, True)
                        End If
                    End If
                End If
            End If

        End Sub

        Private Sub pBGridLookUpEditXnoAdresaDorucenia_EditValueChanged(sender As Object, e As EventArgs) Handles pBGridLookUpEditXnoAdresaDorucenia.EditValueChanged
            PridelNovyBod()
        End Sub

        ''' <summary>
        ''' Fuel price is looked up only when the route's vehicle has a fuel and the vehicle in the
        ''' editor has a different fuel; no matching price row gives 0.
        ''' </summary>
        Private Sub BSearchLookUpEditLinqVozidlo_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqVozidlo.EditValueChanged
            If Rozvoz?.Vozidlo?.VozidloPalivo IsNot Nothing Then
                If DataSpolFun.MaHodnotu(Me.BSearchLookUpEditLinqVozidlo.EditValue) Then
                    If Not DirectCast(Me.BSearchLookUpEditLinqVozidlo.EditValue, tMotoroveVozidlo).VozidloPalivo Is Rozvoz.Vozidlo.VozidloPalivo Then
                        Dim cena As tCenaPaliva = Me.EditUnitOfWork.FindObject(Of tCenaPaliva)(CriteriaOperator.Parse($"{NameOf(tCenaPaliva.PalivoDruh)}=?", DirectCast(Me.BSearchLookUpEditLinqVozidlo.EditValue, tMotoroveVozidlo).VozidloPalivo))
                        If cena IsNot Nothing Then
                            Me.BCalcEditCenaPaliva.EditValue = cena.PalivoCenaVyska
                        Else
                            Me.BCalcEditCenaPaliva.EditValue = 0
                        End If
                    End If
                End If
            End If
            ' Capacity rebind is queued with BeginInvoke and is skipped until Load has finished.
            If Me.UzJeHotovy Then
                Me.BeginInvoke(New InvokeDelegate(AddressOf NabindujRozvozAuto))
            End If
        End Sub

        ''' <summary>
        ''' Recalculates the route start in the helper; called from the date validation handler
        ''' through BeginInvoke.
        ''' </summary>
        Private Sub ZmenHodnotuTrasy()
            lRozvozEcoSunMapaGridHelper.ZmenZaciatok()
        End Sub

        Private Sub BTextEditDatum_Validated(sender As Object, e As EventArgs) Handles BTextEditDatum.Validated
            If Me.UzJeHotovy Then Me.BeginInvoke(New InvokeDelegate(AddressOf ZmenHodnotuTrasy))
        End Sub
        ''' <summary>
        ''' Zmenit Nazov navratovej adresy v buttone podla toho, ci je uz adresa navratova pridana alebo este adresa este nepridana
        ''' </summary>
        ''' <param name="adresaPridana">True: Adresa akcie predstavuje navratovu, je pridana a preto text sa zmeni na odstran adresu ako navratovu.
        ''' False: Adresa akcie nie je pridana ako navratova, text sa zmeni na pridaj adresu ako navratovu</param>
        ''' <remarks></remarks>
        Private Sub NastavTextNavratovaAdresaAkcia(adresaPridana As Boolean)
            ' Called with the state after the action, so after adding the return pushpin the
            ' button offers removal.
            Dim text As String  ' Nazov buttona podla stavu
            text = If(adresaPridana, "Odstráň východiskovú adresu ako návratovú", "Pridaj východiskovú adresu ako návratovú")
            Me.BSimpleButtonNavratovaAdresaAkcia.Text = text
        End Sub
        ''' <summary>
        ''' Opens the start address for editing; the returned address is looked up again in this
        ''' unit of work, and the map reloads only when it has a coordinate.
        ''' </summary>
        Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
            If Me.Rozvoz.AdresaOdkial IsNot Nothing Then
                'Adresu odkiaľ môže zmeniť na novu
                Dim nAdresa As tAdresa = Nothing
                Dim adresaRead As tAdresa = Nothing
                AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.Rozvoz.AdresaOdkial, GetType(EditAdresa), Me.AplikaciaWin, Nothing, EditMod.EDIT, GetType(tAdresa), nAdresa, "", New FormParam(eAplikaciaTyp.EcoSun, "ZAKAZ"), Nothing, Nothing, True)
                If nAdresa IsNot Nothing Then
                    adresaRead = Me.EditUnitOfWork.FindObject(Of tAdresa)(CriteriaOperator.Parse("Oid=?", nAdresa.Oid))
                End If
                If adresaRead IsNot Nothing Then
                    Me.Rozvoz.AdresaOdkial = adresaRead
                    If Me.Rozvoz.AdresaOdkial.Suradnica IsNot Nothing Then
                        Me.lRozvozEcoSunMapaGridHelper.adresa = adresaRead
                        Me.lRozvozEcoSunMapaGridHelper.NacitajDataDoMapy()
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Shows the start address on a separate MapaAzure instance; the route map is left
        ''' unchanged.
        ''' </summary>
        Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
            If Me.Rozvoz.AdresaOdkial IsNot Nothing Then
                Dim mapa As New MapaAzure(Me.AplikaciaWin, Nothing)
                mapa.AdresaZobrazit(Me.Rozvoz.AdresaOdkial)
            End If
        End Sub
        ''' <summary>
        ''' Vráti východiskovú adresu a jej polohu vo forme ValueTuple
        ''' </summary>
        ''' <returns>ValueTuple obsahujúci východiskovú adresu a jej polohu (Tuple(Adresa, Poloha)). ak adresa, suradnica, alebo poloha nie je dostupná, vráti prázdny tuple</returns>
        Private Function DajVychodiskovuAdresuAPolohu() As (Adresa As tAdresa, Poloha As LocationInformation)
            ' A missing or non-tAdresa value, or an address without a coordinate, returns Nothing,
            ' which gives a tuple whose two items are both Nothing.
            Dim adresa = TryCast(pBGridLookUpEditXnoAdresaDorucenia.EditValue, tAdresa)
            Dim suradnica = adresa?.Suradnica
            If suradnica Is Nothing Then
                Return Nothing
            End If
            Return (adresa, tTrasa.VratPolohu(suradnica))
        End Function

        ''' <summary>
        ''' Kontroluje, či je východisková adresa pridaná do trasy ako dodatočný bod pre návratovú adresu
        ''' </summary>
        ''' <returns>True ak je východisková adresa pridaná ako dodatočný bod pre návratovú adresu</returns>
        Private Function JePridanaVychodiskovaAdresaAkoNavratova() As Boolean
            ' Counts pushpins at the start location; the start pushpin itself counts once, so only
            ' a second one marks a return point.
            Dim adresaAPoloha = DajVychodiskovuAdresuAPolohu()
            ' Kontrola, či východisková adresa existuje v trase ako dodatočný bod pre návratovú adresu,
            If adresaAPoloha.Poloha IsNot Nothing Then
                ' For example, a start pushpin plus a return pushpin at the same location gives 2
                ' and True, while the start pushpin alone gives 1 and False.
                Dim count = UPanelMapaBing1.PushPinZoznam.
                            Where(Function(p) p.Location = adresaAPoloha.Poloha.Location).
                            Count
                Return count > 1
            End If
            Return False
        End Function

        ''' <summary>
        ''' Toggles the return point: adds an orange pushpin at the start location tagged with the
        ''' address Oid, or removes one.
        ''' </summary>
        Private Sub BSimpleButtonNavratovaAdresaAkcia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNavratovaAdresaAkcia.Click
            Dim adresaAPoloha = DajVychodiskovuAdresuAPolohu()
            Dim vychodiskova = adresaAPoloha.Adresa
            If vychodiskova Is Nothing Then Exit Sub

            Dim pridatBod = Not JePridanaVychodiskovaAdresaAkoNavratova()

            If pridatBod Then
                Dim vychodiskovyPushPin As MapPushpin = UPanelMapaBing1.PushPinNakreslit(adresaAPoloha.Poloha, True, ePushPinFarba.Oranzova)
                MapaAzureBase.PushPinNastavID(vychodiskovyPushPin, vychodiskova.Oid)
            Else
                ' Skip(1) keeps the first matching pushpin, the start, out of reach; with matches
                ' [start, return], Last picks the return pushpin.
                Dim vychodiskovyPushPin = UPanelMapaBing1.PushPinZoznam.
                                          Where(Function(p) p.Location = adresaAPoloha.Poloha.Location).
                                          Skip(1).Last
                UPanelMapaBing1.PushPinVymazat(vychodiskovyPushPin)
            End If

            UPanelMapaBing1.MapaFitZoom(0, True)
            NastavTextNavratovaAdresaAkcia(pridatBod)
        End Sub

    End Class
End Namespace
