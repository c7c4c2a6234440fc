' Edits one vehicle trip record: it binds the form's controls to the record's dates, vehicle,
' countries, purpose, odometer, distance, consumption and tank fields, and it fills a few defaults
' when the form opens. The plate lookup and the vehicle-name lookup mirror each other and both
' write the chosen vehicle to the record. Choosing a vehicle or changing an odometer reading runs
' NajdiPoslednaJazda, which loads the vehicle's previous trip into PoslednaJazda and
' PoslednaNadrz. AktualnyStavNadrze reads those two fields, so it runs only after
' NajdiPoslednaJazda. The cost and refuelling tabs get their child grids when each page is
' initialised.
Option Compare Text
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class EditKnihaJazd

    Public Delegate Sub InvokeDelegate()

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Only this constructor binds the controls; the parameterless one leaves the form unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Runs after InitializeComponent because it binds controls that call creates, and after
        ' MyBase.New(EDP), which supplies EditObject and EditUnitOfWork.
        InitProperties()

    End Sub
    Private Sub InitProperties()
        BindXpoDateEdit(BDateEditDatum, tSluzobnaCesta.Fields.Datum.PropertyName)

        BindXpoDateEdit(BDateEditOdchodCas, tSluzobnaCesta.Fields.SCOdchod.PropertyName)
        BindXpoDateEdit(BDateEditPrichodCas, tSluzobnaCesta.Fields.SCPrichod.PropertyName)

        ' This lookup and the next one bind the same SCVozidlo property through one vehicle
        ' collection type, so picking a plate or a name selects the same vehicle object.
        BindXpoLookup(BLookUpEditXnoSPZ, tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), tSluzobnaCesta.Fields.SCVozidlo.PropertyName & "!", {tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoMotVozidlo, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName, New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), tSluzobnaCesta.Fields.SCVozidlo.PropertyName & "!", {tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoOdchodStat, "Stat", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStat)), tSluzobnaCesta.Fields.SCStatOd.PropertyName & "!", {tStat.Fields.Stat.PropertyName})
        BindXpoLookup(BLookUpEditXnoPrichodStat, "Stat", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStat)), tSluzobnaCesta.Fields.SCStatDo.PropertyName & "!", {tStat.Fields.Stat.PropertyName})
        BindXpoLookup(BLookUpEditXnoUcel, "UcelSCNazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tUcelSC)), tSluzobnaCesta.Fields.Ucel.PropertyName & "!", {tUcelSC.Fields.UcelSCNazov.PropertyName})

        BindXpoTextEdit(BCalcEditOdchodTachometer, tSluzobnaCesta.Fields.TachometerZaciatok.PropertyName)
        BindXpoTextEdit(BCalcEditPrichodTachometer, tSluzobnaCesta.Fields.TachometerKoniec.PropertyName)
        BindXpoTextEdit(BCalcEditKm, tSluzobnaCesta.Fields.SCPocetKM.PropertyName)
        BindXpoTextEdit(BCalcEditPriemSpotreba, tSluzobnaCesta.Fields.PriemernaSpotreba.PropertyName)
        BindXpoTextEdit(BCalcEditSkutocSpotreba, tSluzobnaCesta.Fields.SkutocnaSpotreba.PropertyName)
        BindXpoTextEdit(BButtonEditMiestoOdchodu, tSluzobnaCesta.Fields.AdresaOdchod.PropertyName)
        BindXpoTextEdit(BButtonEditMiestoPrichodu, tSluzobnaCesta.Fields.AdresaPrichod.PropertyName)

        BindXpoTextEdit(BCalcEditAktualnyStavNadrze, tSluzobnaCesta.Fields.StavNadrze.PropertyName)
        Dim sluzobnaCesta As tSluzobnaCesta = TryCast(EditObject, tSluzobnaCesta)
        ' When SCVozidlo is Nothing the null-conditional gives Nothing, which If treats as False,
        ' so the consumption row stays hidden until a vehicle with PocitatSkutSp set is on the
        ' record.
        If sluzobnaCesta.SCVozidlo?.PocitatSkutSp Then
            BLayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Distance is computed from the two odometer readings in Tachometer_EditValueChanged, so
        ' the user cannot type it.
        BCalcEditKm.Properties.ReadOnly = True
        If sluzobnaCesta Is Nothing Then Exit Sub
        ' Uses the first country whose Skratka2 is "SK" as the default. The blocks below fill only
        ' empty departure or arrival countries, so values already chosen are kept.
        Dim qLookup = New DevExpress.Xpo.XPQuery(Of tStat)(EditObject.Uow) : Dim stat = (From s In qLookup Where (s.Skratka2 = "SK") Select s).FirstOrDefault
        If sluzobnaCesta.SCStatDo Is Nothing Then
            sluzobnaCesta.SCStatDo = stat
        End If
        If sluzobnaCesta.SCStatOd Is Nothing Then
            sluzobnaCesta.SCStatOd = stat
        End If
        InitPanels()
        If EditObject IsNot Nothing Then
            ' New records and records with no Prikaz get a searchable driver lookup bound to
            ' VodicKnihaJazd. Otherwise the driver is the Prikaz employee, and only the name is
            ' copied into a text box.
            If sluzobnaCesta.Prikaz Is Nothing OrElse EditObject.NovyZaznam Then
                BindSearchLookUpEdit(BSearchLookUpEditXnoVodicVozidla, "PriezviskoMenoTitul", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tKmen)), tSluzobnaCesta.Fields.VodicKnihaJazd.PropertyName & "!", {"PriezviskoMenoTitul"}, 0)
                'VodicKnihaJazd
                lciVodicKnihaJazd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciVodicPrikaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                'Prikaz
                lciVodicKnihaJazd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciVodicPrikaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                If sluzobnaCesta.Prikaz?.PrikazZamestnanec IsNot Nothing Then
                    BTextEditVodicPrikaz.EditValue = sluzobnaCesta.Prikaz.PrikazZamestnanec.PriezviskoMenoTitul
                End If

            End If

            'Nastavit dôležité dátum aby pri načítaní grid bol správny dátum

            If EditObject.NovyZaznam = False Then
                ' For example, a saved record with Datum = Date.MinValue and SCOdchod = 3 March
                ' 08:15 gets Datum = 3 March 08:15. A record whose SCOdchod is also empty keeps
                ' its empty date.
                If CType(EditObject, tSluzobnaCesta).Datum = Date.MinValue AndAlso CType(EditObject, tSluzobnaCesta).SCOdchod <> Date.MinValue Then
                    CType(EditObject, tSluzobnaCesta).Datum = CType(EditObject, tSluzobnaCesta).SCOdchod
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Previous trip of the selected vehicle and its ending tank level. NajdiPoslednaJazda sets
    ''' them and AktualnyStavNadrze passes them on. Both keep their last values while no vehicle is
    ''' selected.
    ''' </summary>
    Private PoslednaJazda As tSluzobnaCesta = Nothing
    Private PoslednaNadrz As Decimal = 0D

    ''' <summary>
    ''' Runs after either odometer control is validated. A missing or unparsable reading counts as
    ''' 0. Departure 12500 and arrival 12730 give 230 km, while an arrival below the departure gives
    ''' 0 rather than a negative distance. The distance is worked out before NajdiPoslednaJazda may
    ''' reset the departure reading.
    ''' </summary>
    Private Sub Tachometer_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrichodTachometer.Validated, BCalcEditOdchodTachometer.Validated
        Dim odch As Decimal = 0D
        Dim prich As Decimal = 0D
        If BCalcEditOdchodTachometer.EditValue IsNot Nothing Then
            Decimal.TryParse(BCalcEditOdchodTachometer.EditValue.ToString(), odch)
        End If
        If BCalcEditPrichodTachometer.EditValue IsNot Nothing Then
            Decimal.TryParse(BCalcEditPrichodTachometer.EditValue.ToString(), prich)
        End If

        Dim sucet As Decimal = prich - odch
        If sucet < 0 Then
            sucet = 0
        End If
        BCalcEditKm.EditValue = sucet

        NajdiPoslednaJazda()
    End Sub

    ''' <summary>
    ''' Refreshes the previous trip before the tank level because AktualnyStavNadrze depends on the
    ''' fields NajdiPoslednaJazda sets.
    ''' </summary>
    Private Sub UcStyriEditTlacitka1_Load(sender As Object, e As EventArgs) Handles UcStyriEditTlacitka1.Enter
        NajdiPoslednaJazda()
        AktualnyStavNadrze()
    End Sub

    ''' <summary>
    ''' Copies the selection to the name lookup and writes the vehicle to the record only when a
    ''' value is present. Clearing the lookup therefore leaves the record's previous vehicle in
    ''' place.
    ''' </summary>
    Private Sub BLookUpEditXnoSPZ_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoSPZ.EditValueChanged
        BLookUpEditXnoMotVozidlo.EditValue = BLookUpEditXnoSPZ.EditValue
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoMotVozidlo.EditValue) Then
            CType(EditObject, tSluzobnaCesta).SCVozidlo = CType(BLookUpEditXnoMotVozidlo.EditValue, tMotoroveVozidlo)
        End If
        NajdiPoslednaJazda()
    End Sub

    ''' <summary>
    ''' Mirror of the plate handler: copies the selection back to the plate lookup and records the
    ''' vehicle if one is set.
    ''' </summary>
    Private Sub BLookUpEditXnoMotVozidlo_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoMotVozidlo.EditValueChanged
        BLookUpEditXnoSPZ.EditValue = BLookUpEditXnoMotVozidlo.EditValue
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoSPZ.EditValue) Then
            CType(EditObject, tSluzobnaCesta).SCVozidlo = CType(BLookUpEditXnoSPZ.EditValue, tMotoroveVozidlo)
        End If
        NajdiPoslednaJazda()
    End Sub

    ''' <summary>
    ''' Does nothing until a vehicle is chosen. If DajPoslednuJazdu finds a previous trip, its
    ''' ending odometer becomes this trip's starting odometer, on both the record and the control,
    ''' and its tank level becomes PoslednaNadrz. With no previous trip, PoslednaNadrz comes from
    ''' the vehicle's VozidloTachometerPhl.
    ''' </summary>
    Private Sub NajdiPoslednaJazda()
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoSPZ.EditValue) Then
            PoslednaJazda = Esc.DatoveFunkcieEsc.DajPoslednuJazdu(EditUnitOfWork, EditObject)
            If PoslednaJazda IsNot Nothing Then
                CType(EditObject, tSluzobnaCesta).TachometerZaciatok = PoslednaJazda.TachometerKoniec
                BCalcEditOdchodTachometer.EditValue = PoslednaJazda.TachometerKoniec
                PoslednaNadrz = PoslednaJazda.StavNadrze
            Else
                Me.PoslednaNadrz = CType(BLookUpEditXnoSPZ.EditValue, tMotoroveVozidlo).VozidloTachometerPhl
            End If
        End If
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Each tab gets a new grid panel bound to one collection property of the record,
    ''' NakladyOstatneSC or NakladySC, and edits its rows with the given child edit form.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPageNaklady Then
            Dim panelNaklady As New uPanelGrid()
            page.AddPanel(panelNaklady, LayNew)
            panelNaklady.InitAsChildEdit(EditObject, "NakladyOstatneSC", GetType(EditOstatneNaklady), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageTankovanie Then
            Dim panelTankovanie As New uPanelGrid()
            page.AddPanel(panelTankovanie, LayNew)
            panelTankovanie.InitAsChildEdit(EditObject, "NakladySC", GetType(EditTankovanie), AplikaciaWin, True, Nothing, True)
        End If
    End Sub

    Private Sub EditKnihaJazd_Load(sender As Object, e As EventArgs) Handles MyClass.Load
        NajdiPoslednaJazda()
    End Sub

    ''' <summary>
    ''' Despite its name this handles Validating, which WinForms raises before Validated. The tank
    ''' level is therefore recomputed before Tachometer_EditValueChanged updates the distance.
    ''' </summary>
    Private Sub BCalcEditPrichodTachometer_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrichodTachometer.Validating
        NajdiPoslednaJazda()
        AktualnyStavNadrze()
    End Sub

    ''' <summary>
    ''' NaplnAktualnyStavNadrze receives the record, the previous trip and the previous tank level.
    ''' Its result is read back from the record's StavNadrze and pushed into the control, which is
    ''' refreshed so the new value shows at once.
    ''' </summary>
    Private Sub AktualnyStavNadrze()
        Dim sluzobnaJazda As tSluzobnaCesta = EditObject
        SpolocneFunkcieEsc.NaplnAktualnyStavNadrze(sluzobnaJazda, PoslednaJazda, PoslednaNadrz)
        BCalcEditAktualnyStavNadrze.EditValue = CType(EditObject, tSluzobnaCesta).StavNadrze
        BCalcEditAktualnyStavNadrze.Refresh()
    End Sub

    Private Sub BCalcEditPrichodTachometer_EditValueChanged_1(sender As Object, e As EventArgs) Handles BCalcEditPrichodTachometer.EditValueChanged

    End Sub


End Class
