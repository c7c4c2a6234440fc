' Shows service devices on a map and colours each pin by the state of the devices' tasks, next to
' a task grid and a calendar panel. On load the task grid is bound, the saved window position is
' applied, the map is set up as a preview and the pins are drawn; the pins are drawn again each
' time the form is activated. Double-clicking a pin opens the device grid filtered to that pin's
' organization. The map centre and zoom are stored in a per-application XML file through
' OdkladaciObjektMapa. All queries go through the one unit of work created in the constructor.
Imports DevExpress.Map
Imports DevExpress.Utils.Animation
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.LayFormulara


Public Class MapaBingKalendarZariadenia
    Inherits bXtraForm

    ''' <summary>
    ''' Holds the map centre and zoom between sessions; the base Nastavenia writes and reads these
    ''' values in the file named by Subor.
    ''' </summary>
    Public Class OdkladaciObjektMapa
        Inherits Nastavenia
        Public Property CenterLatitude As Double
        Public Property CenterLongitude As Double
        Public Property Zoom As Double
        Public mamNacitane As Boolean = False
    End Class

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Protected WithEvents OdkladacMapa As New OdkladaciObjektMapa
    Private ReadOnly Pozicia As LayoutFormOknoPoziciaBase
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Private Vysledok As XPCollectionSun(Of tOrganizacieMatSkup)
    Private AnimaciaGrid As TransitionManager

#Region "Konštruktory"
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' The application object must be an AplikaciaWinEcoSun, or DirectCast throws
    ''' InvalidCastException; the unit of work and the position helper built here are used by every
    ''' later query and by load and close.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
        Me._AWE = DirectCast(lAplikaciaWin, AplikaciaWinEcoSun)
        Me._ADE = Me.AWE.AplikaciaDataEcoSun
        Me.Uow = New UnitOfWorkEcoSun(Me.ADE)
        Me.Pozicia = New LayoutFormOknoPoziciaBase(Me, Me.ADE)
        UPanelKalendarEcoSun1.Inicializacia(_AWE)

    End Sub
#End Region

    ''' <summary>
    ''' Draws one pin per owner, where the owner is the device's Partner when set and its
    ''' Organizacia otherwise. For example, two devices with partner P and one device with no
    ''' partner under organization O give two pins, labelled P (2) and O (1).
    ''' </summary>
    Private Sub GenerujPushPiny()
        Dim allZariadenia As List(Of tZariadenie) = (From d In Me.Uow.Query(Of tZariadenie)()
                                        Select d).ToList

        Dim locs As List(Of LocationInformationSun) = New List(Of LocationInformationSun)

        Dim groupedZariadenia = allZariadenia.GroupBy(Function(z) If(Not z.Partner Is Nothing, z.Partner, z.Organizacia)) _
                        .Select(Function(grp) New With {.Organizacia = grp.Key, .PocetZariadeni = grp.Count, .NazvyZariadeni = String.Join(vbCrLf, grp.Select(Function(z) z.CelyNazov & ", " & z.CisloZmluvy)), .OidZariadeni = String.Join(",", grp.Select(Function(z) z.Oid))})

        Dim materskeOrganizacie = groupedZariadenia.ToList()

        For Each pk In materskeOrganizacie

            ' Owners that have no known location get no pin.
            Dim locInfo = tTrasa.VratPolohuOrganizacia(pk.Organizacia)
            If locInfo Is Nothing Then Continue For

            ' Turns the comma-joined Oids of the group back into Guids, so the group's devices and
            ' tasks can be found.
            Dim listOidovZariadeni As List(Of Guid) = (From c In pk.OidZariadeni.Split(","c)
                                                    Select New Guid(c)).ToList

            Dim listZariadeni = allZariadenia.Where(Function(z) listOidovZariadeni.Contains(z.Oid)).ToList

            Dim farbaPushPin As Color = Color.Gray

            Dim ulohy = (From d In Me.Uow.Query(Of tUloha)()
                         Where listOidovZariadeni.Contains(d.Zariadenie.Oid)
                            Select d).ToList

            ' Priority of colours: red if any unfinished task is past its due time, orange if one
            ' is due today or tomorrow, yellow if any is unfinished, and green if all are done.
            ' Gray stays only when the group has no tasks. Example: one finished overdue task and
            ' one unfinished task due tomorrow give orange, because the finished task is ignored.
            If ulohy.Count > 0 Then
                If ulohy.Where(Function(u) u.Termin < Now And Not u.Dokoncene).Any Then
                    farbaPushPin = Color.Red
                ElseIf ulohy.Where(Function(u) (u.Termin.Date = Now.Date Or u.Termin.Date = Now.Date.AddDays(1)) And Not u.Dokoncene).Any Then
                    farbaPushPin = Color.Orange
                ElseIf ulohy.Where(Function(u) Not u.Dokoncene).Any Then
                    farbaPushPin = Color.Yellow
                Else
                    farbaPushPin = Color.MediumSpringGreen
                End If
            End If

            ' The label holds the owner name with the device count, then one line per device with
            ' its full name and contract number.
            Me.PanelMapaBing.FarebnyPushPinNakreslit(locInfo, Nothing, pk.Organizacia.Nazov & $" ({pk.PocetZariadeni})" & vbCrLf & pk.NazvyZariadeni, farbaPushPin, pk.PocetZariadeni)
        Next

        ' Fits the zoom only after every pin has been placed.
        Me.PanelMapaBing.MapaFitZoom(0, False)

    End Sub

    ''' <summary>
    ''' Index is the count minus one, limited to the last entry: 1 gives Red, 4 gives Green, 7 or
    ''' more give Violet. The count must be at least 1, because 0 would give index -1.
    ''' </summary>
    Private Function VratFarbu(pocetZariadeni As Integer) As Color
        Dim farby As New List(Of Color) From {
            Color.Red,
            Color.Orange,
            Color.Yellow,
            Color.Green,
            Color.Blue,
            Color.Indigo,
            Color.Violet
        }
        Return farby(Math.Min(pocetZariadeni - 1, farby.Count - 1))
    End Function


    ''' <summary>
    ''' Order matters: the grid data and the window position come first, the map is set up next, and
    ''' the pins are drawn last.
    ''' </summary>
    Private Sub MapaBingOrganizacieMatSkup_Load(sender As Object, e As EventArgs) _
        Handles Me.Load
        Me.InitData()
        Me.Pozicia.NacitajAplikuj()
        Me.PanelMapaBing.InitAsPreview()
        Me.GenerujPushPiny()
    End Sub

    ''' <summary>
    ''' For each device, uses the billing address of its establishment, or else that of its
    ''' organization. Only addresses without a coordinate are geocoded. The overload called here is
    ''' an Async Sub, so the loop does not wait for the lookups.
    ''' </summary>
    Private Sub AktualizujSuradnice()
        Dim zz As List(Of tZariadenie) = (From d In Me.Uow.Query(Of tZariadenie)()
                    Select d).ToList

        Dim adresa As tAdresa = Nothing
        For Each z In zz
            adresa = If(z?.Prevadzka?.FakturacnaAdresa IsNot Nothing, z?.Prevadzka?.FakturacnaAdresa, z?.Organizacia?.FakturacnaAdresa)
            If adresa Is Nothing Then Continue For
            If adresa.Suradnica Is Nothing Then
                Me.AktualizujSuradnice(adresa)
            End If
        Next

    End Sub

    Private Sub frm_Activated(sender As Object, e As EventArgs) _
        Handles Me.Activated
        If Me.DesignMode Then Exit Sub
        Me.GenerujPushPiny()
    End Sub

    ''' <summary>
    ''' The task grid reads through a server-mode source on the form's shared unit of work.
    ''' </summary>
    Private Sub InitData()
        Dim xpsc As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Me.Uow, GetType(tUloha))
        Me.UPanelGridUloha1.InitAsParent(xpsc, Nothing, AWE, False, False)
    End Sub

    Private Sub MapaBingOrganizacieMatSkup_FormClosing(sender As Object, e As FormClosingEventArgs) _
       Handles Me.FormClosing
        Me.Pozicia.Uloz()
    End Sub

    ''' <summary>
    ''' The organization Oid is read only when the pin's "Information" attribute is a PrechodovyBod
    ''' whose Poloha is a LocationInformationSun. Otherwise idOrg stays empty and the device grid
    ''' opens without a filter.
    ''' </summary>
    Private Sub PanelMapaBing_DoubleKlikNaPushPin(ByVal PushPin As MapPointer) _
        Handles PanelMapaBing.DoubleKlikNaPushPin

        Dim Pushpin2 As MapCustomElement = Nothing
        If TypeOf PushPin Is MapCustomElement Then Pushpin2 = DirectCast(PushPin, MapCustomElement)

        Dim idOrg As Guid = Nothing
        If Pushpin2?.Attributes("Information")?.Value IsNot Nothing AndAlso
        TypeOf Pushpin2.Attributes("Information").Value Is MapaAzureBase.PrechodovyBod Then

            If TypeOf CType(Pushpin2.Attributes("Information").Value, MapaAzureBase.PrechodovyBod).Poloha Is LocationInformationSun Then
                Dim lockInfo As LocationInformationSun = CType(CType(Pushpin2.Attributes("Information").Value, MapaAzureBase.PrechodovyBod).Poloha, LocationInformationSun)
                idOrg = lockInfo.OrganizaciaOid
            End If

        End If

        Dim sf As GridFormParametre = New GridFormParametre
        If ExtensionsGuid.IsEmpty(idOrg) Then
            sf.Criteria = Nothing
        Else
            sf.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", idOrg)
        End If

        sf.VolajuciPrvok = Me
        Dim fm As GridZariadenie = New GridZariadenie(Me.AplikaciaWin, sf)
        fm.Show()

    End Sub

    ''' <summary>
    ''' For a GeoPoint, GetX is the longitude and GetY is the latitude.
    ''' </summary>
    Public Overrides Sub HodnotyUlozVsetky()
        MyBase.HodnotyUlozVsetky()

        Me.OdkladacMapa.CenterLongitude = Me.PanelMapaBing.Mapa.CenterPoint.GetX
        Me.OdkladacMapa.CenterLatitude = Me.PanelMapaBing.Mapa.CenterPoint.GetY
        Me.OdkladacMapa.Zoom = Me.PanelMapaBing.Mapa.ZoomLevel

        Me.OdkladacMapa.Subor = Me.CestaMapaHodnoty

        Me.OdkladacMapa.Uloz()

    End Sub

    ''' <summary>
    ''' A value of Nothing for a Double is 0, so the saved view is applied only when latitude,
    ''' longitude and zoom are all non-zero. A centre lying exactly on the equator or the prime
    ''' meridian is therefore treated as unset.
    ''' </summary>
    Public Overrides Sub HodnotyNacitajVsetky()
        MyBase.HodnotyNacitajVsetky()
        Me.OdkladacMapa.Subor = Me.CestaMapaHodnoty
        Me.OdkladacMapa.Nacitaj()
        If Not Me.OdkladacMapa.CenterLatitude = Nothing And Not Me.OdkladacMapa.CenterLongitude = Nothing _
            And Not Me.OdkladacMapa.Zoom = Nothing Then
            Me.PanelMapaBing.Mapa.CenterPoint = New GeoPoint(Me.OdkladacMapa.CenterLatitude, Me.OdkladacMapa.CenterLongitude)
            Me.PanelMapaBing.Mapa.ZoomLevel = Me.OdkladacMapa.Zoom
            Me.PanelMapaBing.VypnutyZoomFitRefresh = True
        End If
    End Sub

    Private ReadOnly Property CestaMapaHodnoty() As String
        Get
            ' One file per application name, kept in the layout folder.
            Return IO.Path.Combine(Me.LayNew.Cesta, $"MapaHodnoty_{Me.AplikaciaData.ROT.Aplikacia}.xml")
        End Get
    End Property

    ''' <summary>
    ''' Geocodes the full address text and stores the coordinate in the address's own unit of work
    ''' before committing it. A null result leaves the address unchanged, and an exception ends the
    ''' method without any message.
    ''' </summary>
    Public Async Sub AktualizujSuradnice(ByVal adresa As tAdresa)
        If adresa Is Nothing Then Exit Sub

        Try
            Dim locInfo As LocationInformation = Await Me.PanelMapaBing.VratLokalituAsync(adresa.CelaAdresa, False)

            If locInfo IsNot Nothing Then

                adresa.Suradnica = tTrasa.VratSuradnicu(locInfo, adresa.Uow)

                adresa.Uow.CommitChanges()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Geocodes a fixed address and writes its coordinates to the console, or writes the resource
    ''' message when no location is found.
    ''' </summary>
    Public Async Sub TestLokalita()

        Try
            Dim locInfo As LocationInformation = Await Me.PanelMapaBing.VratLokalituAsync("Hlavná 12, Novomesto", False)

            If locInfo IsNot Nothing Then

                Console.WriteLine($"Lat: {locInfo.Location.Latitude}, Lng: {locInfo.Location.Longitude}")

            Else
                Console.WriteLine(My.Resources.Pro_MapaBingKalendarZariadenia_NepodariloSaZiskatLokalitu)
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
