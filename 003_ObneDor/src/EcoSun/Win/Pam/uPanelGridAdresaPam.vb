' Adds map and route actions to a grid of addresses, and guards the creation of new addresses.
' Toolbar buttons act only when the grid's data source is an XPCollectionSun of tAdresa. They take
' the focused row and pass its street, number and city to the shared helpers OtvorMapuProcessed
' and NaplanujTrasu, which pick the target by a provider number. Provider 1 and 2 use the in-app
' MapaAzure viewer; the others build a web URL and start it as a process. Route planning always
' starts from the postal address of the own organization in the global settings.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridAdresaPam
    Inherits ObneDor.Fw.Win.uPanelGrid
#Region "Override"
    Overrides Sub posliEmailom()
        ' E-mail sending is handed to the main form's shared routine, which receives the
        ' application window and this panel's grid view.
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, GridView)
    End Sub
#End Region
#Region "Inicializacia"
    Private Sub uPanelGridProjekt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bar1's items are merged into the host's main bar only at run time; the value 4 is passed
        ' through unchanged.
        If Not Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(Bar1, 4)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Shows one address in a new MapaAzure viewer, created with Nothing as its second argument.
    ''' </summary>
    Private Shared Sub OtvorMapuDx(Adresa As ObneDor.EcoSun.Data.tAdresa, pAppWin As ObneDor.Fw.Win.AplikaciaWin)
        Dim mv As New MapaAzure(pAppWin, Nothing)
        mv.AdresaZobrazit(Adresa)
    End Sub

    ''' <summary>
    ''' Both addresses are turned into search strings by tAdresa.VratAdresuPreHladanie before
    ''' MapaAzure draws the route; if either address is Nothing, nothing is shown.
    ''' </summary>
    Private Shared Sub OtvorTrasuDx(pAdresaOd As ObneDor.EcoSun.Data.tAdresa, pAdresaKam As ObneDor.EcoSun.Data.tAdresa, pAppWin As ObneDor.Fw.Win.AplikaciaWin)
        Dim mv As New MapaAzure(pAppWin, Nothing)
        If pAdresaOd Is Nothing Or pAdresaKam Is Nothing Then Exit Sub
        Dim infoOd As String = tAdresa.VratAdresuPreHladanie(pAdresaOd)
        Dim infoKam As String = tAdresa.VratAdresuPreHladanie(pAdresaKam)
        mv.TrasaZobrazit(infoOd, infoKam)
    End Sub


    ''' <summary>
    ''' This button and BarButtonMapaDx both use provider 1, so both open the in-app map.
    ''' </summary>
    Private Sub BarButtonItemMapa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMapa.ItemClick
        OtvorMapu(1)
    End Sub

    Private Sub BarButtonMapaDx_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMapaDx.ItemClick
        OtvorMapu(1)
    End Sub

    ''' <summary>
    ''' Plans a route with provider 2, the in-app viewer, for the focused address row.
    ''' </summary>
    Private Sub BarButtonTrasaDx_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTrasaDx.ItemClick
        If GridControl.DataSource IsNot Nothing Then
            ' When a data source is set, the main view's source must be an XPCollectionSun, or
            ' this cast throws; other object types are ignored.
            Dim t As Type = CType(GridControl.MainView.DataSource, XPCollectionSun).ObjectType
            If t Is GetType(tAdresa) Then
                ' If no row object is found, the click does nothing.
                Dim objX As tAdresa = CType(GridView.GetRow(GridView.FocusedRowHandle), tAdresa)
                If objX IsNot Nothing Then
                    uPanelGridAdresaPam.NaplanujTrasu(2, Me.oAplikaciaData, objX.Ulica, objX.Supisne, objX.Mesto, objX, Me.oAplikaciaWin)
                    objX = Nothing
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonMapaGoogle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMapaGoogle.ItemClick
        OtvorMapu(4)
    End Sub

    ''' <summary>
    ''' Same as the in-app route, but provider 6 opens the route as a Google Maps URL.
    ''' </summary>
    Private Sub BarButtonTrasaGoogle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTrasaGoogle.ItemClick
        If GridControl.DataSource IsNot Nothing Then
            Dim t As Type = CType(GridControl.MainView.DataSource, XPCollectionSun).ObjectType
            If t Is GetType(tAdresa) Then
                Dim objX As tAdresa = CType(GridView.GetRow(GridView.FocusedRowHandle), tAdresa)
                If objX IsNot Nothing Then
                    uPanelGridAdresaPam.NaplanujTrasu(6, Me.oAplikaciaData, objX.Ulica, objX.Supisne, objX.Mesto, objX, Me.oAplikaciaWin)
                    objX = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches the click handlers and clears the bar item fields so the panel no longer references
    ''' them.
    ''' </summary>
    Private Sub uPanelGridAdresa_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If IsDisposed Then Exit Sub
        RemoveHandler BarButtonMapaDx.ItemClick, AddressOf BarButtonMapaDx_ItemClick
        BarButtonMapaDx = Nothing
        RemoveHandler BarButtonTrasaDx.ItemClick, AddressOf BarButtonTrasaDx_ItemClick
        BarButtonTrasaDx = Nothing
        RemoveHandler BarButtonItemMapa.ItemClick, AddressOf BarButtonItemMapa_ItemClick
        BarButtonItemMapa = Nothing
        RemoveHandler BarButtonMapaGoogle.ItemClick, AddressOf BarButtonMapaGoogle_ItemClick
        BarButtonMapaGoogle = Nothing
        Bar1 = Nothing
    End Sub

    ''' <summary>
    ''' Provider values handled downstream: 1 in-app map, 3, 4 and 5 web maps; other values build no
    ''' URL.
    ''' </summary>
    Private Sub OtvorMapu(provider As Integer)
        If GridControl.DataSource IsNot Nothing Then
            Dim t As Type = CType(GridControl.MainView.DataSource, XPCollectionSun).ObjectType
            If t Is GetType(tAdresa) Then
                Dim objX As tAdresa = CType(GridView.GetRow(GridView.FocusedRowHandle), tAdresa)
                If objX IsNot Nothing Then
                    Dim ulica As String = objX.Ulica
                    Dim lAdresaMesto As String = objX.Mesto
                    Dim cislo As String = objX.Supisne
                    uPanelGridAdresaPam.OtvorMapuProcessed(provider, ulica, cislo, lAdresaMesto, objX, Me.oAplikaciaWin)
                    objX = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Case 3 uses only the city, with spaces turned into hyphens, e.g. "Banská Bystrica" becomes
    ''' "Banská-Bystrica". Cases 4 and 5 append "street, city"; the house number is never used.
    ''' </summary>
    Public Shared Sub OtvorMapuProcessed(Provider As Integer, lAdresaUlica As String, lAdresaCislo As String, lAdresaMesto As String, Adresa As ObneDor.EcoSun.Data.tAdresa, AppWin As ObneDor.Fw.Win.AplikaciaWin)
        Dim sRegex As String = String.Empty
        Dim sHtml As String = String.Empty
        Select Case Provider
            Case 1
                ' Provider 1 returns here, skipping the URL steps below.
                OtvorMapuDx(Adresa, AppWin)
                Exit Sub
            Case 3
                sRegex = "http://mapy.atlas.sk/mapa/"
                sHtml = String.Format("{0}{1}", sRegex, lAdresaMesto.Replace(" "c, "-"c))
            Case 4
                sRegex = "http://maps.google.com/maps?f=q&hl=sk&q="
                sHtml = String.Format("{0}{1}, {2}", sRegex, lAdresaUlica, lAdresaMesto)
            Case 5
                sRegex = "http://mapy.zoznam.sk/index.pl?zoom=9&pos_x=-572797&pos_y=-1281270&size=full&lang=sk&sipka=1&name="
                sHtml = String.Format("{0}{1}, {2}", sRegex, lAdresaUlica, lAdresaMesto)
        End Select
        ' The finished URL goes through Retazce.RemoveDiacritics and is then started, which opens
        ' it with the system's default handler.
        sHtml = Retazce.RemoveDiacritics(sHtml)
        System.Diagnostics.Process.Start(sHtml)
    End Sub

    ''' <summary>
    ''' Both checks below must pass; otherwise the user gets a warning and no route is shown.
    ''' </summary>
    Public Shared Sub NaplanujTrasu(Provider As Integer, oAplikaciaData As AplikaciaData, ByRef Ulica As String, Cislo As String, Mesto As String, Adresa As ObneDor.EcoSun.Data.tAdresa, AppWin As ObneDor.Fw.Win.AplikaciaWin)
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            Info.Vystraha("V nastaveniach nemáte zadanú vlastnú organizáciu!")
            Exit Sub
        End If
        Dim lVlastnaAdresa As ObneDor.EcoSun.Data.tAdresa = CType(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).PostovaAdresa
        If lVlastnaAdresa Is Nothing Then
            Info.Vystraha("Vo vlastnej organizácii nemáte zadanú poštovú adresu!")
            Exit Sub
        End If
        ' The target is formatted as "street number, city", e.g. "Hlavná 12, Košice", and the own
        ' address the same way from its Supisne field.
        Dim lAdresaMiesto As String = String.Format("{0} {1}, {2}", Ulica, Cislo, Mesto)
        Dim vlastnaOrganizacia As String = String.Format("{0} {1}, {2}", lVlastnaAdresa.Ulica, lVlastnaAdresa.Supisne, lVlastnaAdresa.Mesto)
        ' The own organization is the start (saddr) and the selected address the destination
        ' (daddr). The URL is built for every provider but started only for 6.
        Dim sHtml As String = String.Format("https://maps.google.sk/maps?saddr={0}&daddr={1}", vlastnaOrganizacia, lAdresaMiesto)
        Select Case Provider
            Case 2
                ' Provider 2 passes the tAdresa objects themselves rather than the formatted
                ' strings.
                OtvorTrasuDx(lVlastnaAdresa, Adresa, AppWin)
            Case 6
                System.Diagnostics.Process.Start(sHtml)
        End Select
    End Sub

    ''' <summary>
    ''' Runs before the edit form opens; setting nespusti to True stops the form. Only new records
    ''' under a parent are checked.
    ''' </summary>
    Private Sub uPanelGridAdresa_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If EditMod = EditMod.NovyZaznam Then
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is ObneDor.EcoSun.Data.tOrganizacia Then
                    ' An organization counts as not filled in when its name is empty and its legal
                    ' form is _Nik.
                    If CType(ParentObject, ObneDor.EcoSun.Data.tOrganizacia).Nazov.IsEmpty And CType(ParentObject, ObneDor.EcoSun.Data.tOrganizacia).PravnySubjekt = ObneDor.EcoSun.Data.EnumPravnySubjekt._Nik Then
                        ObneDor.Fw.Win.Info.Vystraha("Najskôr je potrebné zadať organizáciu!")
                        nespusti = True
                    End If
                ElseIf TypeOf ParentObject Is ObneDor.EcoSun.Data.tOsoba Then
                    If CType(ParentObject, ObneDor.EcoSun.Data.tOsoba).Organizacia Is Nothing Then
                        ' A person without an organization is blocked; DajTextPravnik picks one of
                        ' the two message wordings.
                        Dim txt As String = CType(oAplikaciaData, AplikaciaDataEcosun).DajTextPravnik("Najskôr je potrebné zadať organizáciu!", "Najskôr je potrebné zadať subjekt!")
                        ObneDor.Fw.Win.Info.Vystraha(txt)
                        nespusti = True
                    End If
                End If
            End If
        End If
    End Sub
End Class

End Namespace
