' Grid panel for address records (tAdresa) whose toolbar buttons show the focused address on a map
' or plan a route to it. Each button handler acts only when the grid is bound to an
' XPCollectionSun of tAdresa. It then passes an integer provider code to OtvorMapu or
' NaplanujTrasu. Codes 1 and 2 stay inside the application, using the map class picked by
' Konstanty.MapyOSMConst, while codes 3 to 6 build a web map URL and open it through
' Process.Start. Before a new address is edited, the panel also checks that its parent
' organization or person is filled in enough.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Pdf
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Zostava
Imports ObneDor.EcoSun.Win.Zostava
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.CustomAttributes
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel


Public Class uPanelGridAdresa
    Inherits Fw.Win.uPanelGrid

    Public Overrides Sub posliEmailom()
        ' Sending by e-mail is delegated to the main MDI form, which gets the application window
        ' and this panel's grid view.
        frmMDIEcoSunMain.posliEmailomObject(Me.oAplikaciaWin, Me.GridView)
    End Sub
    Private Sub uPanelGridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer so that the toolbar items are added only at run time.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.PridajPolozkyNaHlavnyBar(Me.Bar1, 4)
        End If
    End Sub
    Private Shared Sub OtvorMapuDx(Adresa As tAdresa, pAppWin As Fw.Win.AplikaciaWin)
        ' Both branches show the same address and differ only in the map class. The DirectCast
        ' throws if the window passed in is not an AplikaciaWinEcoSun.
        If EcoSun.Data.Konstanty.MapyOSMConst Then
            Dim oMapa = New MapaOSM(DirectCast(pAppWin, AplikaciaWinEcoSun), Nothing)
            oMapa.AdresaZobrazit(Adresa)
        Else
            Dim oMapa = New MapaAzure(DirectCast(pAppWin, AplikaciaWinEcoSun), Nothing)
            oMapa.AdresaZobrazit(Adresa)
        End If
    End Sub
    Private Shared Sub OtvorTrasuDx(pAdresaOd As tAdresa, pAdresaKam As tAdresa, pAppWin As Fw.Win.AplikaciaWin)

        If EcoSun.Data.Konstanty.MapyOSMConst Then
            Dim oMapa = New MapaOSM(DirectCast(pAppWin, AplikaciaWinEcoSun), Nothing)

            ' The route is drawn only when both ends are present; otherwise the method returns and
            ' nothing is shown. Both addresses are converted by tAdresa.VratAdresuPreHladanie
            ' before being passed to TrasaZobrazit.
            If pAdresaOd Is Nothing Or pAdresaKam Is Nothing Then Exit Sub
            Dim od = tAdresa.VratAdresuPreHladanie(pAdresaOd)
            Dim kam = tAdresa.VratAdresuPreHladanie(pAdresaKam)
            oMapa.TrasaZobrazit(od, kam)
        Else

            Dim oMapa = New MapaAzure(DirectCast(pAppWin, AplikaciaWinEcoSun), Nothing)

            If pAdresaOd Is Nothing Or pAdresaKam Is Nothing Then Exit Sub
            Dim od = tAdresa.VratAdresuPreHladanie(pAdresaOd)
            Dim kam = tAdresa.VratAdresuPreHladanie(pAdresaKam)

            oMapa.TrasaZobrazit(od, kam)
        End If

    End Sub

    Private Sub BarButtonItemMapa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMapa.ItemClick
        ' Code 1 makes OtvorMapuProcessed open the in-application map instead of a web URL.
        Me.OtvorMapu(1)
    End Sub
    Private Sub BarButtonMapaDx_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonMapaDx.ItemClick
        Me.OtvorMapu(1)
    End Sub
    Private Sub BarButtonTrasaDx_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTrasaDx.ItemClick
        ' The data source is cast to XPCollectionSun to read its ObjectType, so routing is offered
        ' only for grids listing tAdresa rows. GetRow on the focused handle may give Nothing when
        ' no row is focused, and then nothing happens.
        If Me.GridControl.DataSource IsNot Nothing Then
            Dim typObjektu As Type = DirectCast(Me.GridControl.MainView.DataSource, Fw.Data.XPCollectionSun).ObjectType
            If (typObjektu Is GetType(tAdresa)) Then
                Dim oObjektBase As tAdresa = _
                    DirectCast(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tAdresa)
                If oObjektBase IsNot Nothing Then
                    ' Code 2 draws the route inside the application from the user's own
                    ' organization address to the focused address.
                    NaplanujTrasu(2, oAplikaciaData, oObjektBase.Ulica, oObjektBase.Supisne, oObjektBase.Mesto, oObjektBase,
                                  Me.oAplikaciaWin)
                    oObjektBase = Nothing
                End If
            End If
        End If
    End Sub

#Region "Google maps"

    Private Sub BarButtonMapaAtlas_ItemClick(sender As Object, e As ItemClickEventArgs)
        Me.OtvorMapu(3)
    End Sub
    Private Sub BarButtonMapaGoogle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonMapaGoogle.ItemClick
        Me.OtvorMapu(4)
    End Sub
    Private Sub BarButtonTrasaGoogle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTrasaGoogle.ItemClick
        If Me.GridControl.DataSource IsNot Nothing Then
            Dim typObjektu As Type = DirectCast(Me.GridControl.MainView.DataSource, Fw.Data.XPCollectionSun).ObjectType
            If (typObjektu Is GetType(tAdresa)) Then
                Dim oObjektBase As tAdresa = _
                    DirectCast(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tAdresa)
                If oObjektBase IsNot Nothing Then
                    ' Code 6 opens the same route as a Google Maps link in the shell's default
                    ' handler.
                    NaplanujTrasu(6, oAplikaciaData, oObjektBase.Ulica, oObjektBase.Supisne, oObjektBase.Mesto, oObjektBase, Me.oAplikaciaWin)
                    oObjektBase = Nothing
                End If
            End If
        End If
    End Sub

#End Region

    Private Sub uPanelGridAdresa_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If Me.IsDisposed Then Return
        ' Detaches each toolbar button's click handler and clears the field that referenced it,
        ' releasing the bar as well.
        RemoveHandler Me.BarButtonMapaDx.ItemClick, AddressOf Me.BarButtonMapaDx_ItemClick
        Me.BarButtonMapaDx = Nothing
        RemoveHandler Me.BarButtonTrasaDx.ItemClick, AddressOf Me.BarButtonTrasaDx_ItemClick
        Me.BarButtonTrasaDx = Nothing
        RemoveHandler Me.BarButtonItemMapa.ItemClick, AddressOf Me.BarButtonItemMapa_ItemClick
        Me.BarButtonItemMapa = Nothing
        RemoveHandler Me.BarButtonMapaGoogle.ItemClick, AddressOf Me.BarButtonMapaGoogle_ItemClick
        Me.BarButtonMapaGoogle = Nothing
        Me.Bar1 = Nothing
    End Sub

    Private Sub OtvorMapu(provider As Integer)
        ' Shared by the map buttons. It reads street, city and number from the focused tAdresa and
        ' forwards them with the provider code, so each button differs only in the code it passes.
        If Me.GridControl.DataSource IsNot Nothing Then
            Dim typObjektu As Type = DirectCast(Me.GridControl.MainView.DataSource, Fw.Data.XPCollectionSun).ObjectType
            If (typObjektu Is GetType(tAdresa)) Then
                Dim oObjektBase As tAdresa = _
                    DirectCast(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tAdresa)
                If oObjektBase IsNot Nothing Then
                    Dim Nazov = oObjektBase.Ulica
                    Dim Mesto = oObjektBase.Mesto
                    Dim Supisne = oObjektBase.Supisne

                    OtvorMapuProcessed(provider, Nazov, Supisne, Mesto, oObjektBase, Me.oAplikaciaWin)
                    oObjektBase = Nothing
                End If
            End If
        End If
    End Sub
    Public Shared Sub OtvorMapuProcessed(Provider As Int32, lAdresaUlica As String, lAdresaCislo As String,
                                         lAdresaMesto As String, Adresa As tAdresa, AppWin As Fw.Win.AplikaciaWin)
        Dim url As String = String.Empty
        Dim urlProcessed As String = String.Empty

        ' Code 1 returns early because the in-application map needs no URL. Codes 3, 4 and 5 each
        ' append the address to a fixed base URL. For code 3 only the city is used, with spaces
        ' turned into dashes, so "Nove Mesto" becomes the path segment "Nove-Mesto".
        Select Case Provider
            Case 1
                OtvorMapuDx(Adresa, AppWin)
                Return
            Case 3 'Mapy.ATLAS.SK
                url = "http://mapy.atlas.sk/mapa/"
                urlProcessed = $"{url}{lAdresaMesto.Replace(" "c, "-"c)}"
            Case 4 'Google mapy
                url = "http://maps.google.com/maps?f=q&hl=sk&q="
                urlProcessed = $"{url}{lAdresaUlica}, {lAdresaMesto}"
            Case 5 'Mapy ZOZNAM.sk
                url = "http://mapy.zoznam.sk/index.pl?zoom=9&pos_x=-572797&pos_y=-1281270&size=full&lang=sk&sipka=1&name="
                urlProcessed = $"{url}{lAdresaUlica}, {lAdresaMesto}"
        End Select
        ' The finished URL is passed through Retazce.RemoveDiacritics before Process.Start hands
        ' it to the shell.
        urlProcessed = Retazce.RemoveDiacritics(urlProcessed)
        System.Diagnostics.Process.Start(urlProcessed)
    End Sub
    Public Shared Sub NaplanujTrasu(Provider As Integer, oAplikaciaData As Fw.Data.AplikaciaData, ByRef Ulica As String,
                                    Cislo As String, Mesto As String, Adresa As tAdresa, AppWin As Fw.Win.AplikaciaWin)
        ' A route needs a start point, which is the postal address of the own organization in the
        ' global settings. If either the organization or its address is missing, a warning is
        ' shown and nothing opens.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            Info.Vystraha(My.Resources.V_nastaveniach_nemáte_zadanú_v)
        Else
            Dim adresaOdosielatela =
                    DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.PostovaAdresa
            If adresaOdosielatela Is Nothing Then
                Info.Vystraha(My.Resources.Vo_vlastnej_organizácii_nemáte)
            Else
                ' Both ends are formatted as "street number, city". For example, Ulica "Hlavna",
                ' Cislo "12" and Mesto "Kosice" give "Hlavna 12, Kosice", which becomes the daddr
                ' parameter, while the organization's address becomes saddr.
                Dim nazov = String.Format("{0} {1}, {2}", Ulica, Cislo, Mesto)
                Dim od = String.Format("{0} {1}, {2}", adresaOdosielatela.Ulica, adresaOdosielatela.Supisne,
                                       adresaOdosielatela.Mesto)

                Dim urlProcessed = String.Format("https://maps.google.sk/maps?saddr={0}&daddr={1}", od, nazov)
                ' The URL is built for every code but used only for code 6. Code 2 ignores it and
                ' works from the tAdresa objects themselves.
                Select Case Provider
                    Case 2 'TRASADX.sk
                        OtvorTrasuDx(adresaOdosielatela, Adresa, AppWin)
                    Case 6 'Google mapy
                        System.Diagnostics.Process.Start(urlProcessed)
                End Select
            End If
        End If
    End Sub


    Private Sub uPanelGridAdresa_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        ' Checked only when a new address is being created. An organization parent with an empty
        ' name and PravnySubjekt equal to 0 blocks it, as does a person parent with no
        ' organization. In those cases a warning is shown, the ByRef flag nespusti is set and the
        ' handler returns.
        If EditMod = Fw.Win.EditMod.NovyEdit Then
            If Me.ParentObject IsNot Nothing Then
                If TypeOf (Me.ParentObject) Is tOrganizacia Then
                    If DirectCast(Me.ParentObject, tOrganizacia).Nazov.IsEmpty And DirectCast(Me.ParentObject, tOrganizacia).PravnySubjekt = 0 Then
                        Info.Vystraha(My.Resources.Najskôr_je_potrebné_zadať_orga)
                        nespusti = True
                        Return
                    End If
                Else
                    If TypeOf (Me.ParentObject) Is tOsoba Then
                        If DirectCast(Me.ParentObject, tOsoba).Organizacia Is Nothing Then
                            ' For a person, the warning text comes from DajTextPravnik, which
                            ' receives two alternative resource messages.
                            Dim sprava =
                                    DirectCast(oAplikaciaData, AplikaciaDataEcosun).
                                        DajTextPravnik(My.Resources.Najskôr_je_potrebné_zadať_orga,
                                                       My.Resources.Najskôr_je_potrebné_zadať_subj)
                            Info.Vystraha(sprava)
                            nespusti = True
                            Return
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
