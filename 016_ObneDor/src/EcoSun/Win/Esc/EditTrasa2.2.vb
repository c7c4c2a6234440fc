' Edits one leg of a business trip (tSluzobnaCesta) that belongs to the parent order ParentObject
' (tPrikazSC), with two entry modes chosen by a tab. Mode 1 records a single leg. Mode 2 ("jedným
' zápisom") saves the outbound leg and then prepares the return leg from one set of fields. The
' constructor binds the controls, Load prefills defaults from the order and from earlier legs, and
' saving in mode 2 commits the first leg before building the second. On Leave and Closing,
' NaplnSucty totals the allowances into the order and chains odometer readings across all legs in
' departure order.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Esc
Partial Public Class EditTrasa2
    Inherits _frmEditDetail

    ''' <summary>
    ''' Designer constructor; it performs no data binding, so the form only works with records when
    ''' built through the EditDetailParametre overload.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' The base receives the parameters first, and InitProperties must follow InitializeComponent
    ''' because it binds the designer-created controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(EDP)
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().
        InitProperties()
    End Sub

    ''' <summary>
    ''' Binds every editor to properties of the edited leg, locks out single-entry mode where it
    ''' does not apply, and sets SposobZapisuTrasy from the visible tab.
    ''' </summary>
    Private Sub InitProperties()
        ' Single-entry mode is offered only for a new record on an order that has no legs yet;
        ' editing an existing leg or adding a further one forces the per-leg tab.
        If Not EditObjectTrasa.NovyZaznam Then ZakazatJednymZapisom()
        If ParentObject.SluzobnaCesta.Count <> 0 Then ZakazatJednymZapisom()
        ' príchod/odchod MČM
        BindXpoTextEdit(bDateEditOdchodCas, "SCOdchod")
        BindXpoTextEdit(bDateEditPrichodCas, "SCPrichod")

        ' vzdialenosti
        BindXpoTextEdit(BTextEditKmMesto, "SCPocetKMMesto")
        BindXpoTextEdit(BTextEditKmSpolu, "SCPocetKM")
        BindXpoTextEdit(BTextEditNahradVlVozidlo, "SCNahradaVlastneVozidlo")
        BindXpoTextEdit(BTextEditNahradaPhm, "SCPhmVlastneVozidlo")

        ' mesto
        BindXpoLookup(BLookUpEditXnoOdchodMesto, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "SCOdchodMesto!", {tMesto.Fields.MestoNazov.PropertyName, tMesto.Fields.MestoStat.PropertyName})
        BindXpoLookup(BLookUpEditXnoPrichodMesto, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "SCPrichodMesto!", {tMesto.Fields.MestoNazov.PropertyName, tMesto.Fields.MestoStat.PropertyName})
        ' dopravca
        BindXpoLookup(BLookUpEditXnoSposobDopravy, "SposobCestovaniaNazov", New XPCollectionSun(EditUnitOfWork, GetType(tSposobCestovania)), "SCSposobCestovania!", {tSposobCestovania.Fields.SposobCestovaniaKod.PropertyName, tSposobCestovania.Fields.SposobCestovaniaNazov.PropertyName})
        'vozidlo
        BindXpoLookup(BLookUpEditXnoVozidlo, "VozidloSpz", New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), "SCVozidlo!", {tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName})

        'trasa
        ' odchod domov/mesto
        BindXpoDateEdit(bDateEditOdchodStart, "OdchodStart")
        'prichod do mesta
        BindXpoDateEdit(bDateEditPrichodCiel, "PrichodCiel")
        'odchod do sc 
        BindXpoDateEdit(bDateEditOdchodCiel, "OdchodCiel")
        'prichod domov/mesto
        BindXpoDateEdit(bDateEditPrichodStart, "PrichodStart")

        'mesto zaciatku cesty
        BindXpoLookup(BLookUpEditXnoMestoStart, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "MestoStart!", {tMesto.Fields.MestoNazov.PropertyName, tMesto.Fields.MestoStat.PropertyName})
        'mesto konca cesty
        BindXpoLookup(BLookUpEditXnoMestoCiel, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "MestoCiel!", {tMesto.Fields.MestoNazov.PropertyName, tMesto.Fields.MestoStat.PropertyName})
        'mesto SC
        BindXpoLookup(BLookUpEditXnoMestoCielSC, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "MestoCielSC!", {tMesto.Fields.MestoNazov.PropertyName, tMesto.Fields.MestoStat.PropertyName})
        'stupne v SC
        BindXpoTextEdit(BButtonEditAdresaOdchod, "AdresaOdchod")
        BindXpoTextEdit(BButtonEditAdresaPrichod, "AdresaPrichod")
        'ucel cesty
        BindXpoLookup(BLookUpEditXnoUcel, "UcelSCNazov", New XPCollectionSun(EditUnitOfWork, GetType(tUcelSC)), "Ucel!", {"UcelSCNazov"})

        Dim iNastavotherHodnoty As Boolean = False
        ' This reads the tab after ZakazatJednymZapisom may already have forced index 0, so a
        ' locked form always starts in mode 1.
        If Me.TabbedControlGroupSposobZapisu.SelectedTabPageIndex = 0 Then
            SposobZapisuTrasy = 1
        Else
            SposobZapisuTrasy = 2
        End If

        NastavTlacitkoNovy()
    End Sub

    Private Sub NaplnitVzdialenost()
        Dim x_Subor_zapis As Boolean
        Dim x_UOW_zapis As UnitOfWorkEcoSun
        Dim x_tVzdialenosti_zapis As tVzdialenosti
        Dim Pom_OdchodDomov_Start, Pom_PrichodSC_Cieľ, Pom_OdchodAdresaCiel, Pom_PrichodDomov_Start, Pom_PrichodAdresaCiel, Pom_OdchodAdresaOdchod, Pom_PrichodAdresaOdchod As Boolean
    End Sub

    Private Sub BTextEditKmSpolu_Enter(sender As Object, e As EventArgs) Handles BTextEditKmSpolu.Enter
        NaplnitVzdialenost()
    End Sub

    ''' <summary>
    ''' Recomputes the order totals and odometer chain while the form is closing.
    ''' </summary>
    Private Sub EditTrasa_Disposed(sender As Object, e As EventArgs) Handles Me.Closing
        NaplnSucty()
    End Sub

    ''' <summary>
    ''' Load runs after the constructor's bindings, so the defaults set here show up in the bound
    ''' editors.
    ''' </summary>
    Private Sub EditTrasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' Prefills the edited leg. The first leg of an order takes its addresses from the order, and a
    ''' later leg continues from the leg that arrived last.
    ''' </summary>
    Private Sub NovyZaznam()
        Dim Pomocna_OdchodDomov_Start As Date
        Dim oSC As tSluzobnaCesta

        ' These three assignments run for existing records as well as new ones, so transport mode,
        ' order and vehicle are always taken from the parent.
        EditObjectTrasa.SCSposobCestovania = ParentObject.PrikazDoprava
        EditObjectTrasa.Prikaz = ParentObject
        EditObjectTrasa.SCVozidlo = ParentObject.PrikazVozidlo

        If EditObjectTrasa.NovyZaznam Then

            If ParentObject.SluzobnaCesta.Count = 0 Then
                EditObjectTrasa.AdresaOdchod = ParentObject.NastupSC
                EditObjectTrasa.AdresaPrichod = ParentObject.CielSC

                DajKilometre(EditUnitOfWork, EditObjectTrasa.SCVozidlo, EditObjectTrasa.AdresaOdchod, EditObjectTrasa.AdresaPrichod)
                NaplnitVzdialenost()
                ' Single-entry fields are seeded from the order: the start address, the
                ' destination, and the address the return leg ends at.
                BButtonEditAdresaOdchodJZ.EditValue = ParentObject.NastupSC
                BButtonEditCielCestyJZ.EditValue = ParentObject.CielSC
                BButtonEditAdresaPrichodJZ.EditValue = ParentObject.KoniecSC

                If Not EditObjectTrasa.SCVozidlo Is Nothing Then
                    ' A Date converted from Nothing is the default date (01/01/0001), so this
                    ' skips the odometer lookup when the order has no start date.
                    If ParentObject.PrikazZaciatok.Date <> CDate(Nothing) Then
                        Dim oSCPre_PrvyZaznam As tSluzobnaCesta
                        Dim dMaxDatum As Decimal

                        ' Finds this vehicle's latest trip that arrived on or before the order's
                        ' start day, comparing dates only, so a trip ending at 23:00 on that day
                        ' still counts.
                        oSCPre_PrvyZaznam = (From d In New XPQuery(Of tSluzobnaCesta)(EditUnitOfWork)
                                             Where d.SCVozidlo.Oid = EditObjectTrasa.SCVozidlo.Oid AndAlso d.SCPrichod.Date <= CType(ParentObject, tPrikazSC).PrikazZaciatok.Date
                                             Order By d.SCPrichod Descending).FirstOrDefault
                        dMaxDatum = 0
                        ' With an earlier trip, the starting odometer is that trip's ending
                        ' reading; otherwise it falls back to the reading stored on the vehicle
                        ' itself.
                        If oSCPre_PrvyZaznam IsNot Nothing Then
                            dMaxDatum = oSCPre_PrvyZaznam.TachometerKoniec
                        Else
                            dMaxDatum = EditObjectTrasa.SCVozidlo.VozidloStavTachometer
                        End If
                        Me.BCalcEditTachoZaciatok.EditValue = dMaxDatum
                        ZobrazStavTachometra()
                    End If
                End If

            Else
                Dim iPrichod_Max As Date
                ' Latest arrival among the order's existing legs; the leg with exactly that
                ' arrival is treated as the previous one.
                iPrichod_Max = CDate((From d As tSluzobnaCesta In CType(ParentObject, tPrikazSC).SluzobnaCesta
                                      Select d.SCPrichod).Max)
                If iPrichod_Max <> CDate(Nothing) Then
                    oSC = CType((From d As tSluzobnaCesta In CType(ParentObject, tPrikazSC).SluzobnaCesta
                                 Where d.SCPrichod = iPrichod_Max).FirstOrDefault, tSluzobnaCesta)
                    If oSC IsNot Nothing Then
                        ' The new leg departs two hours after the previous arrival (arrival 14:00
                        ' gives departure 16:00), from the address where that leg ended, with the
                        ' same vehicle.
                        EditObjectTrasa.SCOdchod = oSC.SCPrichod.AddHours(2)
                        EditObjectTrasa.SCVozidlo = oSC.SCVozidlo
                        EditObjectTrasa.AdresaOdchod = oSC.AdresaPrichod
                        ' A zero ending reading is treated as not entered, so the starting
                        ' odometer is then left untouched.
                        If oSC.TachometerKoniec <> 0 Then
                            EditObjectTrasa.TachometerZaciatok = oSC.TachometerKoniec
                            BCalcEditTachoZaciatok.EditValue = oSC.TachometerKoniec
                        End If
                    End If
                End If
                EditObjectTrasa.AdresaPrichod = ParentObject.KoniecSC

                DajKilometre(EditUnitOfWork, EditObjectTrasa.SCVozidlo, EditObjectTrasa.AdresaOdchod, EditObjectTrasa.AdresaPrichod)

            End If
        End If
        ' Only the date part is kept, so the defaults below are fixed clock times on the order's
        ' start day.
        Pomocna_OdchodDomov_Start = ParentObject.PrikazZaciatok.Date
        If EditObjectTrasa.NovyZaznam AndAlso ParentObject.SluzobnaCesta.Count = 0 Then
            ' Defaults for a first leg: outbound 08:00 to 09:00, and in the single-entry fields a
            ' return from 15:00 to 16:00.
            EditObjectTrasa.SCOdchod = Pomocna_OdchodDomov_Start.AddHours(8)
            EditObjectTrasa.SCPrichod = Pomocna_OdchodDomov_Start.AddHours(9)
            EditObjectTrasa.OdchodStart = Pomocna_OdchodDomov_Start.AddHours(8)
            EditObjectTrasa.PrichodCiel = Pomocna_OdchodDomov_Start.AddHours(9)
            EditObjectTrasa.OdchodCiel = Pomocna_OdchodDomov_Start.AddHours(15)
            EditObjectTrasa.PrichodStart = Pomocna_OdchodDomov_Start.AddHours(16)
        End If

        If ParentPanel IsNot Nothing Then
            EditObjectTrasa.Prikaz = ParentObject
        End If

    End Sub
    ''' <summary>
    ''' The current record is captured before the base call, so the record EditObjectTrasa refers to
    ''' afterwards continues from it: it departs from the previous arrival city at the previous
    ''' arrival time, with the same vehicle and transport mode.
    ''' </summary>
    Public Overrides Sub BarKlikNovy() 'override_OK
        Dim pomocnaSC As tSluzobnaCesta

        pomocnaSC = EditObjectTrasa
        MyBase.BarKlikNovy()

        EditObjectTrasa.SCOdchodMesto = pomocnaSC.SCPrichodMesto
        EditObjectTrasa.SCOdchod = pomocnaSC.SCPrichod
        EditObjectTrasa.SCVozidlo = pomocnaSC.SCVozidlo
        EditObjectTrasa.SCSposobCestovania = pomocnaSC.SCSposobCestovania

        If ParentPanel IsNot Nothing Then
            EditObjectTrasa.Prikaz = ParentObject
        End If

        ' In mode 1 the cursor goes to the departure time; mode 2 sets no focus.
        Select Case SposobZapisuTrasy
            Case 1
                bDateEditOdchodCas.Focus()
            Case 2

        End Select
        pomocnaSC = Nothing
    End Sub

    ''' <summary>
    ''' In mode 2 this saves two legs from one form. The outbound leg is committed, a new record is
    ''' started, and the return leg is filled from the stashed values. The base class then finishes
    ''' for both modes.
    ''' </summary>
    Public Overrides Sub BarKlikUlozZavri() 'override_OK
        Dim ZaloOdchodCiel, ZaloPrichodStart As Date
        Dim ZaloKmSpolu As Decimal
        Dim ZaloAdresaOdchod, ZaloCielCestyJZ As String

        Select Case SposobZapisuTrasy
            Case 2
                ' Validation happens before any value is written, so an empty return address
                ' leaves the record unchanged.
                If BButtonEditAdresaPrichodJZ.EditValue Is Nothing OrElse String.IsNullOrEmpty(BButtonEditAdresaPrichodJZ.EditValue.ToString) Then
                    Info.Vystraha("Cieľ cesty je potrebné zadať!")
                    Exit Sub
                End If

                'schovanie hodnôt pred uložením NAk ide o Jeden zápis
                ZaloOdchodCiel = bDateEditOdchodCiel.EditValue
                ' The return-leg values are read from the controls before the record is rewritten,
                ' because the writes and the BarKlikNovy call below change what the bound editors
                ' show.
                ZaloPrichodStart = bDateEditPrichodStart.EditValue
                ZaloCielCestyJZ = BButtonEditCielCestyJZ.EditValue.ToString
                ZaloAdresaOdchod = BButtonEditAdresaPrichodJZ.EditValue.ToString
                ZaloKmSpolu = BTextEditKmSpolu.EditValue
                '------
                EditObjectTrasa.SCOdchod = bDateEditOdchodStart.EditValue
                EditObjectTrasa.SCPrichod = bDateEditPrichodCiel.EditValue
                EditObjectTrasa.AdresaOdchod = BButtonEditAdresaOdchodJZ.EditValue.ToString
                EditObjectTrasa.AdresaPrichod = BButtonEditCielCestyJZ.EditValue.ToString

                Dim ZaloTachoOdchod As Decimal
                ' The total distance is added to the current ending reading, for example 10 000
                ' plus 120 km stores 10 120 on the outbound leg.
                EditObjectTrasa.TachometerKoniec = EditObjectTrasa.TachometerKoniec + ZaloKmSpolu
                ZaloTachoOdchod = EditObjectTrasa.TachometerKoniec

                '------

                If ParentPanel IsNot Nothing Then
                    EditObjectTrasa.Prikaz = ParentObject
                End If
                EditObjectTrasa.SaveAndCommit()
                '---- Ulozi a prida dalsi a vrati hodnotu na povodne
                BarKlikNovy()
                ''' ak Je Jeden zápis ---> zapíš hodnoty odchod ciel, prichod start.

                EditObjectTrasa.TachometerZaciatok = ZaloTachoOdchod
                ' The return leg starts at the outbound leg's ending reading, for example 10 120.
                ' Its end is its own current ending reading plus the same distance, and it runs
                ' from the destination back to the single-entry return address.
                EditObjectTrasa.TachometerKoniec = EditObjectTrasa.TachometerKoniec + ZaloKmSpolu
                EditObjectTrasa.SCOdchod = ZaloOdchodCiel
                EditObjectTrasa.SCPrichod = ZaloPrichodStart
                EditObjectTrasa.AdresaOdchod = ZaloCielCestyJZ
                EditObjectTrasa.AdresaPrichod = ZaloAdresaOdchod

                EditObjectTrasa.SCPocetKM = ZaloKmSpolu
                If ParentPanel IsNot Nothing Then
                    EditObjectTrasa.Prikaz = ParentObject
                End If
        End Select

        '--- ak je grid zobrazeny mimo panel ParentGrid
        '  Ak je aktivny ParentGrid, je riešená požiadavka width z cyklu Edit->Prepis pl->Edit
        '---------------------------------------------------------------------------------------
        If ParentPanel IsNot Nothing AndAlso ParentPanel.GridView IsNot Nothing Then
            ' When a parent grid is shown, its view is refreshed and the order is reloaded before
            ' the base save-and-close runs.
            ParentPanel.GridView.RefreshData()
            'Pokus o Doriešenie prepísania DB
            ParentObject.Reload()

        End If
        MyBase.BarKlikUlozZavri()
    End Sub

    ''' <summary>
    ''' Totals are also recomputed when focus leaves the form, so NaplnSucty can run both here and
    ''' on closing.
    ''' </summary>
    Private Sub EditTrasa_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        NaplnSucty()
    End Sub

    ''' <summary>
    ''' Works in the order's own unit of work. It sums the vehicle and fuel allowances over every
    ''' leg whose Prikaz.Oid matches the order, then writes the two sums onto the order.
    ''' </summary>
    Private Sub NaplnSucty()
        Dim UOW As UnitOfWorkEcoSun
        UOW = (CType(CType(ParentObject, tPrikazSC), XpoEcoSun)).Uow

        Dim ZakladnaNahradaVozidlo As Decimal
        ZakladnaNahradaVozidlo = UOW.Evaluate(Of tSluzobnaCesta)(CriteriaOperator.Parse(String.Format("Sum({0})", tSluzobnaCesta.Fields.SCNahradaVlastneVozidlo.PropertyName)), CriteriaOperator.Parse("Prikaz.Oid = ? ", ParentObject.Oid))

        Dim ZakladnaNahradaPhm As Decimal
        ZakladnaNahradaPhm = UOW.Evaluate(Of tSluzobnaCesta)(CriteriaOperator.Parse(String.Format("Sum({0})", tSluzobnaCesta.Fields.SCPhmVlastneVozidlo.PropertyName)), CriteriaOperator.Parse("Prikaz.Oid = ? ", ParentObject.Oid))

        ParentObject.NahradaVlastneVozidlo = ZakladnaNahradaVozidlo
        ParentObject.PhmVlastneVozidlo = ZakladnaNahradaPhm

        ' An order with no legs keeps only the sums; there is nothing to chain.
        If ParentObject.SluzobnaCesta.Count > 0 Then
            ' Legs are processed in ascending departure time, so the odometer chain follows the
            ' real order of travel.
            ParentObject.SluzobnaCesta.Sorting.Add(New DevExpress.Xpo.SortProperty(tSluzobnaCesta.Fields.SCOdchod.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
            Dim TachoOdchod As Decimal = 0
            For i = 0 To ParentObject.SluzobnaCesta.Count - 1
                CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).Prikaz = ParentObject
                If i = 0 Then
                    ' The first leg starts at the value in the starting-odometer editor, and each
                    ' later leg starts where the one before it ended. With a start of 50 000 and
                    ' legs of 100 and 80 km, the readings are 50 000 to 50 100, then 50 100 to 50
                    ' 180.
                    CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerZaciatok = BCalcEditTachoZaciatok.EditValue
                    CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerKoniec = CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerZaciatok + CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).SCPocetKM
                    TachoOdchod = CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerKoniec
                Else
                    CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerZaciatok = TachoOdchod
                    CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerKoniec = CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerZaciatok + CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).SCPocetKM
                    TachoOdchod = CType(ParentObject.SluzobnaCesta.Object(i), tSluzobnaCesta).TachometerKoniec
                End If
                ' Changes are committed once per leg, inside the loop, rather than once at the
                ' end.
                EditUnitOfWork.CommitChanges()
            Next
        End If
    End Sub

    ''' <summary>
    ''' The second tab (index 1) means single-entry mode 2; any other tab means mode 1.
    ''' </summary>
    Private Sub TabbedControlGroupSposobZapisu_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles TabbedControlGroupSposobZapisu.SelectedPageChanged
        If e.Page.ParentTabbedGroup.SelectedTabPageIndex = 1 Then
            SposobZapisuTrasy = 2
        Else
            SposobZapisuTrasy = 1
        End If

        NastavTlacitkoNovy()
        ZobrazStavTachometra()
    End Sub

    ''' <summary>
    ''' The next-record button is off in mode 2, because in that mode BarKlikUlozZavri itself saves
    ''' the outbound leg and starts the return one.
    ''' </summary>
    Private Sub NastavTlacitkoNovy()

        If SposobZapisuTrasy = 2 Then
            UcStyriEditTlacitka1.cmdDalsi.Enabled = False
        Else
            UcStyriEditTlacitka1.cmdDalsi.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the per-leg tab and disables the single-entry page so it cannot be chosen again.
    ''' </summary>
    Private Sub ZakazatJednymZapisom()
        Me.TabbedControlGroupSposobZapisu.SelectedTabPageIndex = 0
        Me.LayoutControlGroupJednymZapisom.PageEnabled = False
    End Sub

End Class
End Namespace
