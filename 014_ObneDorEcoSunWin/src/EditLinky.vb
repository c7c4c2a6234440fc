' An edit form for a route record that shows its waypoints on a map panel and keeps the form's
' text fields in step with the route the panel computes. On load, the stored waypoints and
' calculation types go into the panel, which calculates and draws the route. When a calculation
' finishes, its start, end, distance and duration are copied back to the fields on the form's
' thread. Picking a start address places or moves the first pushpin. Before saving, the pushpins
' and calculation types are written back to the record.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.MapaAzureBase
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditLinky

#Region "Vlastnosti"
    ''' <summary>
    ''' The edited object is used directly as tLinka, so the form expects to be opened on a route
    ''' record.
    ''' </summary>
    Private ReadOnly Property Linka As tLinka
        Get
            Return EditObject
        End Get
    End Property
#End Region

#Region "Metody"
    ''' <summary>
    ''' Both calculation types are set before RouteVypocitatNakreslit, so the route is computed with
    ''' the record's stored settings.
    ''' </summary>
    Private Sub Nacitat()
        PanelMapaBing.VypocetOptimalizaciaTyp = Linka.TypVypocetOptimalizacia
        PanelMapaBing.VypocetDopravaTyp = Linka.TypVypocetDoprava
        PanelMapaBing.RouteVypocitatNakreslit(Linka.VratPrechodoveBodyPushPin())
    End Sub
    ''' <summary>
    ''' Pins are stored first, then PrelozZakladneUdaje copies the panel's latest route values into
    ''' the bound fields, so the save carries them too.
    ''' </summary>
    Private Sub Ulozit()
        Linka.VytvoritPrechodoveBody(PanelMapaBing.PushPinZoznam)
        Linka.TypVypocetOptimalizacia = PanelMapaBing.VypocetOptimalizaciaTyp
        Linka.TypVypocetDoprava = PanelMapaBing.VypocetDopravaTyp
        PrelozZakladneUdaje()
    End Sub
#End Region

#Region "PametoveSubory"
    Dim ColAdresaDorucenia As XPCollectionSun
    Dim vlastOrgan As tOrganizacia
#End Region

    Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        vlastOrgan = AplikaciaData.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditOdkial, "Odkial")
        BindXpoTextEdit(BTextEditKam, "Kam")
        BindXpoTextEdit(BTimeSpanEditTrvanie, "Trvanie")
        BindXpoTextEdit(BTextEditVzdialenost, "Vzdialenost")

        ' Only addresses of the application's own organization are offered, loaded in the form's
        ' unit of work so a chosen address belongs to the same session as the route.
        ColAdresaDorucenia = New XPCollectionSun(EditUnitOfWork, GetType(tAdresa), CriteriaOperator.Parse("Organizacia=?", vlastOrgan))
        If pBGridLookUpEditXnoAdresaDorucenia IsNot Nothing Then BindXpoLookup(pBGridLookUpEditXnoAdresaDorucenia, "CelaAdresa", ColAdresaDorucenia, "AdresaOdkial!", "Prevadzka.Nazov", "CelaAdresa")

        InitPanels()
    End Sub

    Private Sub PridelNovyBod()
        ' Runs only after loading has finished, so value changes raised while the form is still
        ' being set up place no pins.
        If UzJeHotovy Then
            If DataSpolFun.MaHodnotu(pBGridLookUpEditXnoAdresaDorucenia.EditValue) Then
                Dim aOdkial As tAdresa = pBGridLookUpEditXnoAdresaDorucenia.EditValue
                If aOdkial IsNot Nothing Then
                    ' An address without coordinates cannot be placed, so the user is warned and
                    ' the address editor is opened.
                    If aOdkial.Suradnica Is Nothing Then
                        Info.Vystraha(My.Resources.Pro_EditLinky_AdresaOdkialMusiMatPriradeneGPSSuradnice)
                        Dim novaOdkial As tAdresa = Nothing
                        Dim novaOdkialNacitana As tAdresa = Nothing
                        Dim novaOdkialObj As XPObjectObneDor = novaOdkial
                        AplikaciaWin.MainForm.SpustEditOknoEditObj(aOdkial, GetType(EditAdresa), AplikaciaWin, Nothing, EditMod.Edit, GetType(tAdresa), novaOdkialObj, "", Nothing, Nothing, Nothing, True)
                        novaOdkial = TryCast(novaOdkialObj, tAdresa)

                        If novaOdkial IsNot Nothing Then
                            ' The address returned by the editor is fetched again by Oid from the
                            ' form's own unit of work, so the route refers to an object of its
                            ' session.
                            novaOdkialNacitana = EditUnitOfWork.FindObject(GetType(tAdresa), CriteriaOperator.Parse("Oid=?", novaOdkial.Oid))
                        End If
                        If novaOdkialNacitana IsNot Nothing Then aOdkial = novaOdkialNacitana
                    End If
                End If
                If aOdkial IsNot Nothing Then
                    If aOdkial.Suradnica IsNot Nothing Then
                        ' With existing pins, the first pin is treated as the start and moved.
                        ' Otherwise a new start pin is drawn, tagged with the address Oid, and its
                        ' waypoint is marked as stop 0.
                        If PanelMapaBing.PushPinZoznam.Count > 0 Then
                            Dim push As DevExpress.XtraMap.MapPushpin = PanelMapaBing.PushPinZoznam(0)
                            If push IsNot Nothing Then
                                PanelMapaBing.PushPinAktualizovat(push, tTrasa.VratPolohu(aOdkial.Suradnica))
                                Linka.Odkial = PanelMapaBing.TrasaOdkial
                            End If
                        Else
                            Dim push As DevExpress.XtraMap.MapPushpin = PanelMapaBing.PushPinNakreslit(tTrasa.VratPolohu(aOdkial.Suradnica), True, ObneDor.Fw.Base.ePushPinFarba.Pass)
                            If push IsNot Nothing Then
                                PushPinNastavID(push, aOdkial.Oid)
                                Dim bod As PrechodovyBod = TryCast(push.Information, PrechodovyBod)
                                If bod IsNot Nothing Then bod.Zastavka = 0
                            End If
                        End If
                        PanelMapaBing.MapaFitZoom(0, True)
                    End If
                End If
            End If
        End If
    End Sub

#Region "eventy"
    Private Sub pBGridLookUpEditXnoAdresaDorucenia_EditValueChanged(sender As Object, e As EventArgs) Handles pBGridLookUpEditXnoAdresaDorucenia.EditValueChanged
        PridelNovyBod()
    End Sub

    Private Sub EditLinky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        PanelMapaBing.InitAsForm()
        ' The route start is today at midnight.
        PanelMapaBing.TrasaDatumCasZaciatok = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Nacitat()
        ' The flag is set only after Nacitat, and a new record with no pins then gets its start
        ' pin from the lookup's current value.
        UzJeHotovy = True

        If EditMod = EditMod.Insert Then
            If PanelMapaBing.PushPinZoznam.Count = 0 Then
                PridelNovyBod()
            End If
        End If
    End Sub
    Private Sub PanelMapaBing_PushPinZoznamZmena() Handles PanelMapaBing.PushPinZoznamZmena
        ' Any pin change marks the route as edited by hand.
        Linka.MaZmenyManualne = True
    End Sub
    Private Sub EditLinky_BeforeEditObjectSave() Handles MyBase.BeforeEditObjectSave
        Ulozit()
    End Sub
#End Region

#Region "PrvoplanoveVlakno"
    Delegate Sub RefresujData()
    Private Sub PanelMapaBing_VypocitatRouteHotovo(RouteVysledok As DevExpress.XtraMap.AzureRouteResult) Handles PanelMapaBing.VypocitatRouteHotovo
        ' The completion event is answered by posting PrelozZakladneUdaje to the form's thread, so
        ' controls are updated there and the handler does not wait.
        Me.BeginInvoke(New RefresujData(AddressOf PrelozZakladneUdaje))
    End Sub

    Private Sub PrelozZakladneUdaje()
        BTextEditOdkial.EditValue = PanelMapaBing.TrasaOdkial
        BTextEditKam.EditValue = PanelMapaBing.TrasaKam
        ' The distance is converted to Decimal for the bound edit.
        BTextEditVzdialenost.EditValue = CDec(PanelMapaBing.TrasaVzdialenost)
        BTimeSpanEditTrvanie.EditValue = PanelMapaBing.TrasaTrvanie
    End Sub
#End Region

    ''' <summary>
    ''' Gate read by PridelNovyBod and set once at the end of Load.
    ''' </summary>
    Dim UzJeHotovy As Boolean = False
End Class
