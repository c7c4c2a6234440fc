' Links one tDokladVE to a tRozvoz, or detaches it. The form lists recent tRozvoz records in a
' parent grid, with child grids for their route points and documents and a map panel beside them.
' Assigning or detaching edits the tRozvoz document list, recalculates it, recolours the
' document's pushpin and rebuilds the transit points. The map's route summary is then copied back
' and committed through the document's own unit of work. Route results arrive later through a map
' event, so pending work is parked in fields and finished in that handler. Grid focusing and map
' loading wait for a one-shot timer after Load.
Imports System.Math
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Win
Imports DevExpress.Data
Imports ObneDor.Fw.Conversion
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO.Compression
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditRozvozy
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Warning text shown when the document has a delivery address without a Suradnica. The timer
    ''' tick and the pre-edit-form handler both use it.
    ''' </summary>
    Public OznamBezSuradnic As String = "Adresa doručenia dodacieho listu musí mať priradené GPS súradnice."


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)


        ' This call is required by the designer.
        InitializeComponent()


        Inicializuj()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The edited document is the first item of leditcollection, so the collection must hold at
    ''' least one tDokladVE. dokladve and odkial are set before Inicializuj because it reads both.
    ''' When odkial is False the save button is disabled and Uloz never commits.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal leditcollection As XPCollectionSun, ByVal lodkial As Boolean)
        MyBase.New(lAplikaciaWin)


        editcollection = leditcollection
        dokladve = CType(editcollection(0), tDokladVE)

        odkial = lodkial
        ' This call is required by the designer.
        InitializeComponent()


        Inicializuj()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        Inicializuj()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Deklaracie"

    Public EditUnitOfWork As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Public RozvozyCollection As XPServerCollectionSourceSun
    Public editcollection As XPCollectionSun
    Public EditObject As XPObjectObneDor
    Dim dokladve As tDokladVE
    Dim odkial As Boolean

    ''' <summary>
    ''' Reads dokladve.Rozvoz on every access and refreshes MaPridelenyRozvoz as a side effect.
    ''' PripojNovyRozvozkDokladu branches on that flag, so it holds whatever was true at the last
    ''' read of this property, not necessarily the current link.
    ''' </summary>
    Private ReadOnly Property Rozvoz As tRozvoz
        Get
            Dim IntRozvoz As tRozvoz = dokladve.Rozvoz
            If IntRozvoz IsNot Nothing Then
                MaPridelenyRozvoz = True
            Else
                MaPridelenyRozvoz = False
            End If
            Return IntRozvoz

        End Get
    End Property

    ''' <summary>
    ''' True when the last read of Rozvoz found an assigned tRozvoz; decides whether the assign
    ''' button detaches or attaches.
    ''' </summary>
    Dim MaPridelenyRozvoz As Boolean = False


    Private WithEvents lEcoSunMapaGridHelper As RozvozYEcoSunMapaGridHelper

    ' tento objekt sa posiela do nasho unitofwork a je dostupny ako singleton vo vsetkych objoktoch, slúži predovšetkým na ziskanie OIDu práve prideleneho rozvozu
    Private lHelperRozvozu As tRozvoz.HelperRozvozu



#End Region

#Region "Procedúry"

    ''' <summary>
    ''' Copies the assigned tRozvoz Oid into the helper shared through the unit of work, so the
    ''' helper must be created before this runs.
    ''' </summary>
    Private Sub PridelHelpruOidRozvozu()
        If dokladve.Rozvoz IsNot Nothing Then
            lHelperRozvozu.PridelenyRozvoz = dokladve.Rozvoz.Oid
        End If
        ' pri nepridelenom rozvoze sa hodnota pomocníka nemení
    End Sub


    ''' <summary>
    ''' The order matters here. The helper is registered on the document's session before the
    ''' collection source is built. Its weight, volume and Oid are filled before the grids are
    ''' initialised. Reading Rozvoz for vezobnyRozvoz also primes MaPridelenyRozvoz. Child panels
    ''' are attached only after the parent grid is initialised.
    ''' </summary>
    Private Sub Inicializuj()
        If Systemove.IsDesignMode Then Exit Sub
        JeGridPanel = True
        EditObject = dokladve
        EditUnitOfWork = CType(dokladve.Session, UnitOfWorkEcoSun)

        Me.UPanelGridRozvozy1.DatumDokladu = dokladve.Datum


        lHelperRozvozu = New tRozvoz.HelperRozvozu()
        EditUnitOfWork.PomocnyObjekt = lHelperRozvozu

        ' Shows only tRozvoz with DatumRozvoz no older than seven days back from the current time,
        ' time of day included. For example, if the form opens at 14:00, a record stored at
        ' midnight exactly seven days earlier falls outside the filter.
        Dim lfixedCrit As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} >= ?", "DatumRozvoz"), Now.AddDays(-7))
        RozvozyCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tRozvoz), lfixedCrit, False)

        lEcoSunMapaGridHelper = New RozvozYEcoSunMapaGridHelper(UPanelGridRozvozy1, UPanelMapaBing1, dokladve)
        lHelperRozvozu.HmotnostDokl = dokladve.Hmotnost
        lHelperRozvozu.ObjemDokl = dokladve.Objem

        PridelHelpruOidRozvozu()

        UPanelGridRozvozy1.vezobnyRozvoz = Me.Rozvoz

        UPanelMapaBing1.InitAsForm()
        UPanelMapaBing1.oAplikaciaData = Me.AplikaciaData

        UPanelGridRozvozy1.InitAsParent(RozvozyCollection, GetType(ObneDor.EcoSun.Win.Fenrevel.EditRozvoz), Me.AplikaciaWin, False, False)
        ' Manual refresh is turned off for this embedded grid.
        Me.UPanelGridRozvozy1.BarButtonItemRefresh.Enabled = False

        ' Both child panels follow the parent grid's focused row through the member names passed
        ' as strings, so renaming those members would not be caught by the compiler.
        UPanelGridTrasa.InitAsChildPanel(UPanelGridRozvozy1, "Suradnice", Nothing, Me.AplikaciaWin, False, False)

        UPanelGridDoklady.InitAsChildPanel(UPanelGridRozvozy1, "Doklady", Nothing, Me.AplikaciaWin, False, False)
        UPanelGridDoklady.jePrezeraciMod = True

        ' odkial decides whether the user can save here; Uloz checks the same flag before
        ' committing.
        If odkial Then
            BSimpleButtonUloz.Enabled = True
        Else
            BSimpleButtonUloz.Enabled = False
        End If


        UPanelMapaBing1.TypOkna = GetType(ObneDor.EcoSun.Win.PanelMapaBingZastavkaEcoSun)

        NaplnPolia()


        ' In simplified mode the map and route groups are hidden, and the coordinate checks
        ' elsewhere are skipped.
        If CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
            Me.grpMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpTrasa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Only the date editor writes back, on validation; the other bindings display values from the
    ''' document and its related objects. The label's design-time colour is saved so
    ''' NastavOdpojPripoj can restore it after showing red.
    ''' </summary>
    Private Sub NaplnPolia()
        SpolFun.BindXpoDateEdit(Me.BTextEditDatDokl, "Datum", Me.editcollection, Me.EditObject, System.Windows.Forms.DataSourceUpdateMode.OnValidation)
        SpolFun.BindXpoTextEdit(Me.BTextEditAdresaDokladu, String.Format("{0}.{1}", "AdresaDorucenia", "CelaAdresa"), Me.editcollection, Me.EditObject, False)
        SpolFun.BindXpoTextEdit(Me.BTextEditOdberatel, String.Format("{0}.{1}", "Organizacia", "Nazov"), Me.editcollection, Me.EditObject, False)
        SpolFun.BindXpoTextEdit(Me.BTextEditCisloDokladu, "Cislo", Me.editcollection, Me.EditObject, False)

        SpolFun.BindXpoTextEdit(Me.BTextEditHmotDokl, String.Format("{0}", "Hmotnost"), Me.editcollection, Me.EditObject, False)
        SpolFun.BindXpoTextEdit(Me.BTextEditObjDokl, String.Format("{0}", "Objem"), Me.editcollection, Me.EditObject, False)
        lBLabel1InfoForeColor = Me.BLabel1Info.ForeColor
    End Sub


#End Region

    Private Sub BSimpleButtonNovRoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.UPanelGridRozvozy1.RefreshGrid()

    End Sub

    Private Sub BSimpleButtonPridel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPridel.Click
        PripojNovyRozvozkDokladu(Me.UPanelGridRozvozy1.EditRozvoz.Oid)
    End Sub
    Dim xPomRozvoz As tRozvoz
    Dim ZmenaUdajov As Integer = 0
    Dim MenimPriradenie As Boolean = False
    ''' <summary>
    ''' Works as a toggle driven by MaPridelenyRozvoz, not by the argument. When the document is
    ''' already assigned it is detached and the Oid is ignored. Otherwise the tRozvoz with that Oid
    ''' is loaded from EditUnitOfWork and the document is attached. Both paths set ZmenaUdajov so
    ''' the route-completed handler copies the new route summary again once the map recalculates.
    ''' </summary>
    Private Sub PripojNovyRozvozkDokladu(ByVal lUPanelGridRozvozy1EditRozvozOid As Guid)

        Dim lOrigRozvoz As tRozvoz = Nothing
        Dim lNovyRozvoz As tRozvoz
        Dim push As DevExpress.XtraMap.MapPushpin
        Dim lJeToPosledna As Boolean

        If MaPridelenyRozvoz Then
            If dokladve.Rozvoz IsNot Nothing Then
                lOrigRozvoz = dokladve.Rozvoz
                If lOrigRozvoz IsNot Nothing Then
                    ' The Oids are compared as strings to find this document inside the old list,
                    ' and the loop stops at the first match.
                    For Each dokl As tDokladVE In lOrigRozvoz.Doklady

                        If dokl.Oid.ToString.Equals(dokladve.Oid.ToString) Then
                            dokl.Rozvoz = Nothing
                            Exit For
                        End If
                    Next
                    ' The tRozvoz is recalculated after the document leaves it and before the
                    ' transit points are rebuilt from the pushpins.
                    lOrigRozvoz.Prepocet()

                    lJeToPosledna = False
                    lOrigRozvoz.VytvoritPrechodoveBody(Me.UPanelMapaBing1.PushPinZoznam)

                    ' The pushpin work applies only when the helper has an address with
                    ' coordinates; without one, the document only loses its link.
                    If lEcoSunMapaGridHelper.adresa IsNot Nothing AndAlso lEcoSunMapaGridHelper.adresa.Suradnica IsNot Nothing Then
                        push = MapaAzureBase.PushPinHladatID(Me.UPanelMapaBing1.PushPinZoznamVsetky, dokladve.Oid)

                        If push IsNot Nothing Then
                            ' The document's pin stops being a transit point and turns orange,
                            ' marking it as unassigned; the points are then rebuilt without it.
                            UPanelMapaBing1.PushPinVymazatBodPrechodu(push)
                            UPanelMapaBing1.PushPinFarba(push, ePushPinFarba.cOranzovaSnimka)
                        End If


                        lOrigRozvoz.VytvoritPrechodoveBody(Me.UPanelMapaBing1.PushPinZoznam)

                        ' Odkial is saved and restored around the summary copy, so detaching keeps
                        ' the old starting point while the destination, distance and duration come
                        ' from the map.
                        Dim lOrigOdKial As String = lOrigRozvoz.Odkial
                        PrelozZakladneUdaje(lOrigRozvoz)
                        lOrigRozvoz.Odkial = lOrigOdKial
                        Me.xPomRozvoz = lOrigRozvoz
                        ZmenaUdajov = 1
                    End If

                End If
                dokladve.Rozvoz = Nothing
            End If

        Else
            ' The Oid is looked up in EditUnitOfWork so the tRozvoz and the document belong to the
            ' same session before they are linked.
            lNovyRozvoz = CType(EditUnitOfWork.FindObject(GetType(tRozvoz), CriteriaOperator.Parse("Oid = ?", lUPanelGridRozvozy1EditRozvozOid)), tRozvoz)
            lNovyRozvoz.Doklady.Add(dokladve)

            dokladve.Rozvoz = lNovyRozvoz

            PridelHelpruOidRozvozu()

            If dokladve.Rozvoz IsNot Nothing Then
                dokladve.Rozvoz.Prepocet()

                push = MapaAzureBase.PushPinHladatID(Me.UPanelMapaBing1.PushPinZoznamVsetky, dokladve.Oid)
                If push IsNot Nothing Then
                    ' The document's pin becomes a transit point and turns green, marking it as
                    ' assigned, before the route points are rebuilt.
                    UPanelMapaBing1.PushPinNastavitBodPrechodu(push)
                    UPanelMapaBing1.PushPinFarba(push, ePushPinFarba.cZelenaSnimka)
                End If

                dokladve.Rozvoz.VytvoritPrechodoveBody(Me.UPanelMapaBing1.PushPinZoznam)
                PrelozZakladneUdaje(dokladve.Rozvoz)
                Me.xPomRozvoz = dokladve.Rozvoz
                ZmenaUdajov = 1
            End If
        End If
        MenimPriradenie = True
        ' Uloz commits only when odkial is True. The next lines re-read Rozvoz, which resets
        ' MaPridelenyRozvoz so the following click does the opposite action.
        Uloz()
        UPanelGridRozvozy1.vezobnyRozvoz = Rozvoz
        UPanelGridRozvozy1.ZmenFarbuAktaulenVybranehoRozvozu()

        NastavOdpojPripoj()
        lEcoSunMapaGridHelper.NacitajDataDoMapy()
    End Sub

    ''' <summary>
    ''' Copies the route summary currently held by the map into the tRozvoz; distance is converted
    ''' to Decimal. The values come from the last route the map computed, so a call before
    ''' recalculation finishes stores the previous route.
    ''' </summary>
    Private Sub PrelozZakladneUdaje(ByVal lPomRozvoz As tRozvoz)
        lPomRozvoz.Odkial = UPanelMapaBing1.TrasaOdkial
        lPomRozvoz.Kam = UPanelMapaBing1.TrasaKam
        lPomRozvoz.Vzdialenost = CType(UPanelMapaBing1.TrasaVzdialenost, Decimal)
        lPomRozvoz.Trvanie = UPanelMapaBing1.TrasaTrvanie
    End Sub

    ''' <summary>
    ''' When odkial is False nothing is saved here and the changes stay pending in EditUnitOfWork.
    ''' </summary>
    Private Sub Uloz()

        If odkial Then
            If dokladve.Rozvoz IsNot Nothing Then
                dokladve.Rozvoz.VytvoritPrechodoveBody(Me.UPanelMapaBing1.PushPinZoznam)
                PrelozZakladneUdaje(dokladve.Rozvoz)

            End If
            Me.EditUnitOfWork.CommitChanges()

        End If
    End Sub

    Private Sub BSimpleButtonUloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonUloz.Click
        ' Cleared first so FormClosing does not ask a second time after this save.
        RobilZmenuPoradia = False
        Uloz()

        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub EditRozvozy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' The timer defers grid focusing and map loading until the form has loaded.
        BTimer1.Enabled = True
        Me.Text = String.Format("Rozvozy (DL {0})", dokladve.Cislo)
    End Sub

    Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
        ' Disabling the timer at once makes this tick run a single time.
        BTimer1.Enabled = False


        If Me.Rozvoz IsNot Nothing Then
            ' LocateByValue returns a negative index when the assigned tRozvoz is not in the grid,
            ' for example when it is older than the seven-day filter; only a found index is turned
            ' into a row handle.
            Dim Prid As Integer = UPanelGridRozvozy1.GridView.LocateByValue("Oid", Rozvoz.Oid)

            If Prid >= 0 Then
                UPanelGridRozvozy1.GridView.FocusedRowHandle = UPanelGridRozvozy1.GridView.GetRowHandle(Prid)
            End If

        End If


        ' Both panels get the shared helper before the map is loaded through it.
        Me.UPanelGridRozvozy1.oSunMapaGridHelper = Me.lEcoSunMapaGridHelper
        Me.UPanelMapaBing1.oSunMapaGridHelper = Me.lEcoSunMapaGridHelper

        lEcoSunMapaGridHelper.NacitajDataDoMapy()
        NastavOdpojPripoj()

        ' A delivery address without coordinates opens the address editor straight away through
        ' BSimpleButton1, unless simplified mode is on.
        If dokladve.AdresaDorucenia IsNot Nothing AndAlso dokladve.AdresaDorucenia.Suradnica Is Nothing AndAlso Not CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
            Info.Vystraha(OznamBezSuradnic)
            BSimpleButton1.PerformClick()
        End If

    End Sub


    Public RobilZmenuPoradia As Boolean = False
    ''' <summary>
    ''' Commits the given tRozvoz with rebuilt transit points and the latest route summary, but only
    ''' when a reorder is pending. The flag is cleared in every case so later saves do not repeat
    ''' it.
    ''' </summary>
    Private Sub SetRobilZmenuPoradia1(ByVal PovodnyRiadokRozvozu As tRozvoz, ByVal otazocka As Boolean)
        If RobilZmenuPoradia Then
            If PovodnyRiadokRozvozu IsNot Nothing Then
                PovodnyRiadokRozvozu.VytvoritPrechodoveBody(Me.UPanelMapaBing1.PushPinZoznam)
                PrelozZakladneUdaje(PovodnyRiadokRozvozu)

                Me.EditUnitOfWork.CommitChanges()
            End If
        End If

        RobilZmenuPoradia = False

    End Sub

    Private Sub VlozBod()


    End Sub

    ''' <summary>
    ''' Opens the selection grid as a modal dialog. A confirmed choice is fetched again by Oid from
    ''' EditUnitOfWork so the linked object belongs to the edit session. Because
    ''' PripojNovyRozvozkDokladu toggles, choosing a tRozvoz while the document is already assigned
    ''' detaches it. The dialog is cleared and disposed whatever the result.
    ''' </summary>
    Private Sub BSimpleButtonUkRoz_Click()

        Dim lGridFormParametre As GridFormParametre = Nothing
        Dim lVybranyRozvoz As tRozvoz = Nothing
        Dim lGridRozvozy As GridRozvozy

        lGridFormParametre = New GridFormParametre
        lGridFormParametre.RezimFormu = eFormRezim.Vyberovy
        lGridRozvozy = New GridRozvozy(Me.AplikaciaWin, lGridFormParametre)

        Dim vysledok As DialogResult
        vysledok = lGridRozvozy.ShowDialog
        Dim lClass As XPObjectObneDor

        Select Case vysledok
            Case DialogResult.OK
                lVybranyRozvoz = CType(lGridRozvozy.GridPanel.VybranyObject, tRozvoz)

                If lVybranyRozvoz IsNot Nothing Then
                    lClass = EditUnitOfWork.FindObject(GetType(tRozvoz), CriteriaOperator.Parse("Oid=?", lVybranyRozvoz.Oid))
                    lVybranyRozvoz = DirectCast(lClass, tRozvoz)

                    If lVybranyRozvoz IsNot Nothing Then
                        PripojNovyRozvozkDokladu(lVybranyRozvoz.Oid)
                        Dim Prid As Integer = UPanelGridRozvozy1.GridView.LocateByValue("Oid", lVybranyRozvoz.Oid)
                        If Prid >= 0 Then
                            UPanelGridRozvozy1.GridView.FocusedRowHandle = UPanelGridRozvozy1.GridView.GetRowHandle(Prid)
                        End If
                    End If
                End If

            Case DialogResult.Cancel
        End Select

        lGridRozvozy.GridPanel.VybranyObject = Nothing

        lGridRozvozy.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the buttons and info label from two inputs: the focused grid row (EditRozvoz) and the
    ''' document's assigned tRozvoz (vezobnyRozvoz). With no focused row only a new tRozvoz can be
    ''' created. With the document assigned, the button detaches, and only while the assigned row is
    ''' focused. With the document unassigned, it can be assigned to the focused row or a new one
    ''' can be made.
    ''' </summary>
    Private Sub NastavOdpojPripoj()
        Me.BSimpleButtonNovyRozvoz.Enabled = False
        If UPanelGridRozvozy1.EditRozvoz IsNot Nothing Then
            If UPanelGridRozvozy1.vezobnyRozvoz IsNot Nothing Then
                Me.BSimpleButtonPridel.Text = "Odpojiť DL z rozvozu"
                If UPanelGridRozvozy1.vezobnyRozvoz.Oid.ToString.Equals(UPanelGridRozvozy1.EditRozvoz.Oid.ToString) Then
                    Me.BSimpleButtonPridel.Enabled = True
                    Me.UPanelGridRozvozy1.BarButtonItemVsetkyRozvozy.Enabled = False
                Else
                    Me.BSimpleButtonPridel.Enabled = False
                    Me.UPanelGridRozvozy1.BarButtonItemVsetkyRozvozy.Enabled = False
                End If
            Else


                Me.BSimpleButtonPridel.Text = "Priradiť k rozvozu"
                Me.BSimpleButtonPridel.Enabled = True
                Me.UPanelGridRozvozy1.BarButtonItemVsetkyRozvozy.Enabled = True

                Me.BSimpleButtonNovyRozvoz.Enabled = True
            End If

        Else

            Me.UPanelGridRozvozy1.BarButtonItemVsetkyRozvozy.Enabled = False
            Me.BSimpleButtonPridel.Text = "Priradiť k rozvozu"
            Me.BSimpleButtonPridel.Enabled = False

            Me.BSimpleButtonNovyRozvoz.Enabled = True
        End If

        If Me.Rozvoz IsNot Nothing Then
            Me.BLabel1Info.Text = "DL je priradený k rozvozu "

            If Me.Rozvoz.Vozidlo IsNot Nothing Then
                ' A failure while reading the vehicle name is ignored, so the label still shows
                ' the date and destination.
                Try
                    Me.BLabel1Info.Text &= Me.Rozvoz.Vozidlo.SpzNazov & ", "
                Catch ex As Exception

                End Try
            End If

            ' Each part is followed by a comma and space, so the label ends with a trailing
            ' separator.
            Me.BLabel1Info.Text &= Me.Rozvoz.DatumRozvoz.ToShortDateString & ", "
            Me.BLabel1Info.Text &= Me.Rozvoz.Kam & ", "
            Me.BLabel1Info.ForeColor = lBLabel1InfoForeColor
        Else
            Me.BLabel1Info.Text = "DL nie je priradený k žiadnemu rozvozu"
            Me.BLabel1Info.ForeColor = Color.Red
        End If

    End Sub

    Dim lBLabel1InfoForeColor As Color
    ''' <summary>
    ''' Any map change refreshes the assign and detach buttons.
    ''' </summary>
    Private Sub lEcoSunMapaGridHelper_ZmenilMapu(sender As Object, e As EventArgs) Handles lEcoSunMapaGridHelper.ZmenilMapu
        NastavOdpojPripoj()
    End Sub

    Private Sub lEcoSunMapaGridHelper_UdalostGridu(ByVal co As Integer) Handles lEcoSunMapaGridHelper.UdalostGridu
        Select Case co
            Case eSunMapaGridHelperAkcia.btnZmenit
                BSimpleButtonUkRoz_Click()
        End Select
    End Sub


    ''' <summary>
    ''' Set to 1 with XAktRozvoz when pins are reordered on the map, and consumed by the next
    ''' route-completed event.
    ''' </summary>
    Dim MenimTrasuUloz As Integer = 0
    Dim XAktRozvoz As tRozvoz = Nothing

    ''' <summary>
    ''' Runs when the map finishes a route, the first point where the new summary is available. A
    ''' pending assign or detach is summarised and saved from xPomRozvoz, then a pending reorder is
    ''' committed for XAktRozvoz. If XAktRozvoz is empty, RobilZmenuPoradia stays True and
    ''' FormClosing offers the save.
    ''' </summary>
    Private Sub UPanelMapaBing1_VypocitatRouteHotovo(RouteVysledok As DevExpress.XtraMap.AzureRouteResult) Handles UPanelMapaBing1.VypocitatRouteHotovo

        If lEcoSunMapaGridHelper IsNot Nothing Then
            lEcoSunMapaGridHelper.UkazBodNaTrase()
            If Me.ZmenaUdajov = 1 Then
                Me.ZmenaUdajov = 0
                PrelozZakladneUdaje(xPomRozvoz)
                Uloz()
                xPomRozvoz = Nothing
                UPanelGridRozvozy1.GridView.RefreshRow(UPanelGridRozvozy1.GridView.FocusedRowHandle)
            End If

            If Me.MenimTrasuUloz = 1 Then
                RobilZmenuPoradia = True

                If Me.XAktRozvoz IsNot Nothing Then
                    SetRobilZmenuPoradia1(XAktRozvoz, False)
                    XAktRozvoz = Nothing
                    Me.UPanelGridRozvozy1.GridView.RefreshRow(UPanelGridRozvozy1.GridView.FocusedRowHandle)
                End If
                MenimTrasuUloz = 0
            End If

        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNovyRozvoz.Click

        UPanelGridRozvozy1.EditacnyFormularSpust(EditMod.EditNewObject, 0)

    End Sub

    ''' <summary>
    ''' A new tRozvoz gets this document passed to its edit form only when the delivery address has
    ''' coordinates or simplified mode is on. RobimNovyZRozvozozv is set to 1 so the grid panel
    ''' knows the new record comes from this document.
    ''' </summary>
    Private Sub UPanelGridRozvozy1_PredEditFormShow(EditFormular As _frmEditDetail) Handles UPanelGridRozvozy1.PredEditFormShow

        If (dokladve.AdresaDorucenia IsNot Nothing AndAlso dokladve.AdresaDorucenia.Suradnica IsNot Nothing) Or CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
            If EditFormular.EditMod = EditMod.EditNewObject Then
                Dim lVnemributoveVychodzie As EditRozvoz = CType(EditFormular, EditRozvoz)
                lVnemributoveVychodzie.AkyDokladJe = dokladve
                UPanelGridRozvozy1.RobimNovyZRozvozozv = 1
            End If
        Else
            Info.Vystraha(OznamBezSuradnic)
        End If
    End Sub

    ''' <summary>
    ''' After a commit from the edit form the document is reloaded from the database. When the grid
    ''' panel reports state 2 for RobimNovyZRozvozozv, the state is reset and the committed tRozvoz
    ''' is looked up by Oid in the document's session and linked. The grid colour and buttons are
    ''' then updated.
    ''' </summary>
    Private Sub UPanelGridRozvozy1_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, lEditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles UPanelGridRozvozy1.ZmenaGriduZEditFormu

        If EditObjektCommited Then
            If dokladve IsNot Nothing AndAlso Not dokladve.IsDisposed Then
                dokladve.ReloadFromDB()

                If UPanelGridRozvozy1.RobimNovyZRozvozozv = 2 Then
                    UPanelGridRozvozy1.RobimNovyZRozvozozv = 0
                    Dim strOid As String = lEditObject.Oid.ToString
                    dokladve.Rozvoz = DirectCast(CType(dokladve.Session, UnitOfWorkEcoSun).FindObject(GetType(tRozvoz), CriteriaOperator.Parse("Oid = ?", strOid)), tRozvoz)
                    UPanelGridRozvozy1.vezobnyRozvoz = dokladve.Rozvoz
                    UPanelGridRozvozy1.ZmenFarbuAktaulenVybranehoRozvozu()
                    NastavOdpojPripoj()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the delivery address on a separate map window; it does nothing without an address.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        If dokladve.AdresaDorucenia IsNot Nothing Then
            Dim Mapa As New MapaAzure(CType(Me.AplikaciaWin, AplikaciaWinEcoSun), Nothing)
            Mapa.AdresaZobrazit(dokladve.AdresaDorucenia)
        End If


    End Sub

    ''' <summary>
    ''' Opens the address editor for the delivery address. If an address comes back in lAdresaPO, it
    ''' is loaded into EditUnitOfWork by Oid and set on the document. The map helper switches to it
    ''' and reloads only when it has coordinates.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lAdresaPO As tAdresa = Nothing
        Dim lAdresaUOW As tAdresa = Nothing

        If dokladve.AdresaDorucenia IsNot Nothing Then
            ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(dokladve.AdresaDorucenia, GetType(EditAdresa), Me.AplikaciaWin, Nothing, EditMod.EditObject, GetType(tAdresa), lAdresaPO, "", New FormParam(eAplikaciaTyp.ZAKAZ, "ZAKAZ"), Nothing, Nothing, True)


            ' je preto že sa stáva že tam nemá adresu
            If lAdresaPO IsNot Nothing Then
                lAdresaUOW = CType(Me.EditUnitOfWork.FindObject(GetType(tAdresa), CriteriaOperator.Parse("Oid=?", lAdresaPO.Oid)), tAdresa)
            End If

            If lAdresaUOW IsNot Nothing Then
                dokladve.AdresaDorucenia = lAdresaUOW

                If dokladve.AdresaDorucenia.Suradnica IsNot Nothing Then
                    lEcoSunMapaGridHelper.adresa = lAdresaUOW
                    lEcoSunMapaGridHelper.NacitajDataDoMapy()
                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' Records a pending reorder for the focused tRozvoz; the save waits for the recalculated route
    ''' in UPanelMapaBing1_VypocitatRouteHotovo.
    ''' </summary>
    Private Sub UPanelMapaBing1_PushPinZoznamZmena() Handles UPanelMapaBing1.KlikNaPushPinZmenaPoradia
        MenimTrasuUloz = 1
        XAktRozvoz = UPanelGridRozvozy1.EditRozvoz
    End Sub

    ''' <summary>
    ''' A reorder that was not committed yet is offered for saving; either way the flag is cleared.
    ''' </summary>
    Private Sub EditRozvozy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.RobilZmenuPoradia Then
            If Info.Yn("Uložiť zmeny rozvozov?") Then
                Uloz()
            End If
        End If
        Me.RobilZmenuPoradia = False

    End Sub

    ''' <summary>
    ''' Map and grid helper that also keeps the edited document, so its delivery point can be drawn
    ''' or highlighted among the route pins.
    ''' </summary>
    Public Class RozvozYEcoSunMapaGridHelper
        Inherits EcoSunMapaGridHelper

        Private Doklad As ObneDor.EcoSun.Data.tDokladVE
        Public Sub New(lUnapnelGrid As uPanelGrid, lUnapnelMapa As uPanelMapaAzure, lDoklad As tDokladVE)
            MyBase.New(lUnapnelGrid, lUnapnelMapa)
            Me.Doklad = lDoklad

            ' adresa is set only when the address has coordinates; otherwise it stays empty and
            ' UkazBodNaTrase draws nothing.
            If Doklad.AdresaDorucenia IsNot Nothing AndAlso Doklad.AdresaDorucenia.Suradnica IsNot Nothing Then
                MyBase.adresa = Doklad.AdresaDorucenia
            End If
        End Sub

        ''' <summary>
        ''' The route start time on the map is taken from DatumRozvoz, so the trace passed in must
        ''' be a tRozvoz.
        ''' </summary>
        Public Overrides Sub PridajDatazRozvozu(ByVal akaTrasa As ObneDor.EcoSun.Data.tTrasa)
            If akaTrasa IsNot Nothing Then
                Me.UpanelMapa.TrasaDatumCasZaciatok = CType(akaTrasa, tRozvoz).DatumRozvoz
            End If
        End Sub

        Public Sub New(lUnapnelGrid As uPanelGrid, lUnapnelMapa As uPanelMapaAzure)
            MyBase.New(lUnapnelGrid, lUnapnelMapa)
        End Sub

        ''' <summary>
        ''' Runs once until PridalNovyBod is reset. A pin whose PrechodovyBod ID equals the document
        ''' Oid means the document is already on the route, and that pin is coloured green.
        ''' Otherwise an orange pin is drawn at the address, tagged with the Oid, and the map is
        ''' zoomed to fit.
        ''' </summary>
        Public Overrides Sub UkazBodNaTrase()
            Dim mapka As DevExpress.XtraMap.MapPushpin

            If Me.PridalNovyBod = False Then
                Me.PridalNovyBod = True

                If Me.adresa IsNot Nothing Then

                    Dim lJeHladat As Boolean = False
                    For Each push As DevExpress.XtraMap.MapPushpin In UpanelMapa.PushPinZoznam
                        Dim lprechodovybod As MapaAzureBase.PrechodovyBod = TryCast(push.Information, MapaAzureBase.PrechodovyBod)
                        If lprechodovybod.ID = Me.Doklad.Oid Then
                            lJeHladat = True
                            Exit For
                        End If
                    Next

                    If lJeHladat = False Then
                        If Me.adresa.Suradnica IsNot Nothing Then
                            mapka = UpanelMapa.PushPinNakreslit(tTrasa.VratPolohu(Me.adresa.Suradnica), False, ePushPinFarba.cOranzovaSnimka)
                            If mapka IsNot Nothing Then
                                MapaAzureBase.PushPinNastavID(mapka, Me.Doklad.Oid)
                                Dim lprechodovybod As MapaAzureBase.PrechodovyBod = TryCast(mapka.Information, MapaAzureBase.PrechodovyBod)
                                If lprechodovybod IsNot Nothing Then
                                    ' The unloading time is converted with CInt. A fractional
                                    ' value is rounded to the nearest whole number with halves
                                    ' going to the even one, so 6.5 gives 6 and 7.5 gives 8.
                                    lprechodovybod.Zastavka = CInt(Doklad.TrvanieVykladkyVMin)
                                End If
                            End If
                            UpanelMapa.MapaFitZoom(0.0, True)
                        End If
                    Else
                        mapka = MapaAzureBase.PushPinHladatID(UpanelMapa.PushPinZoznam, Me.Doklad.Oid)
                        If mapka IsNot Nothing Then
                            UpanelMapa.PushPinFarba(mapka, ePushPinFarba.cZelenaSnimka)
                            Dim lprechodovybod As MapaAzureBase.PrechodovyBod = TryCast(mapka.Information, MapaAzureBase.PrechodovyBod)

                            If lprechodovybod IsNot Nothing Then
                                lprechodovybod.Zastavka = CInt(Doklad.TrvanieVykladkyVMin)
                            End If
                        End If
                        UpanelMapa.MapaFitZoom(0.0, True)
                    End If
                Else
                End If

            End If

        End Sub


    End Class

End Class

End Namespace
