' Edits one inventory record for a selected cash register or ledger agenda and shows its counted
' rows in a grid. The licence flags AppJU and AppPU decide which subclass of
' tInventarizaciaPokladne is created, which lookup source is used, which fields are visible and
' which report is printed. The constructor creates the record and binds the editors, and Load then
' sets up the grid. Picking a register, validating the date or editing a currency refreshes the
' account, currency and rows. Every step shares the one edit object and the caller's unit of work.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormInventarizaciaPokladne
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Created in the constructor as the JU or PU subclass; all handlers read and modify this one
    ''' instance.
    ''' </summary>
    Private EditObjektInventarizacia As tInventarizaciaPokladne = Nothing

    ''' <summary>
    ''' Supplied by the caller and used for the lookup queries, GetObjectByKey and the print
    ''' collection, so everything the form touches lives in this unit of work.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, luow As UnitOfWorkEcoSun)

        MyBase.New(lAplikaciaWin)
        Uow = luow

        ' AppJU is tested first, so if both flags are set the JU subclass and JU branches win here
        ' and in every later check.
        If AplikaciaData.Licencie.AppJU Then
            EditObjektInventarizacia = New tInventarizaciaPokladneJu(Uow)
        ElseIf AplikaciaData.Licencie.AppPU Then
            EditObjektInventarizacia = New tInventarizaciaPokladne(Uow)
        End If

        ' A fresh key is assigned before the bindings are created, so the new record already has
        ' its identity when editors attach to it.
        EditObjektInventarizacia.Oid = Guid.NewGuid

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

        'nastav datove bindingy
        InitBindings()

        'nastav property editorov
        NastavControls()
    End Sub

    ''' <summary>
    ''' Binds editors to properties by name, so each string must match a property of the edit object
    ''' exactly.
    ''' </summary>
    Private Sub InitBindings()
        Fw.Win.SpolFun.BindXpoData(BDateEditDatumInventarizacie, EditObjektInventarizacia, "DatumInventarizacie")
        If AplikaciaData.Licencie.AppJU Then
            ' JU lists only agenda rows with Kod = 1, keyed by Cislo; the selected row is copied
            ' onto the record by hand in BEditNazovPokladne_ValueChanged.
            Fw.Win.SpolFun.BindXpoLookupBaseLinq(BEditNazovPokladne, "Cislo", (From x As tAgendaPenaznyDennik In New XPQuery(Of tAgendaPenaznyDennik)(Uow)
                                                                               Where x.Kod = 1), , , {"Cislo", "Nazov"})
        ElseIf AplikaciaData.Licencie.AppPU Then
            ' PU lists every register and also passes the edit object, so here the lookup itself
            ' is tied to the record rather than being assigned in the change handler.
            Fw.Win.SpolFun.BindXpoLookupBaseLinq(BEditNazovPokladne, "Nazov", (From x As tPokladna In New XPQuery(Of tPokladna)(Uow)
                                                                               ), , "Pokladna!", {"Cislo", "Nazov"}, EditObjektInventarizacia)
        End If


        Fw.Win.SpolFun.BindXpoData(BCalcEditFyzickyStav, EditObjektInventarizacia, "FyzickyStav")
        Fw.Win.SpolFun.BindXpoData(BCalcEditUcotvnyStav, EditObjektInventarizacia, "UctovnyStav")
        Fw.Win.SpolFun.BindXpoData(BCalcEditRozdiel, EditObjektInventarizacia, "RozdielStavov")
        Fw.Win.SpolFun.BindXpoData(BDateEditZaciatokInventury, EditObjektInventarizacia, "DatumZacatia")
        Fw.Win.SpolFun.BindXpoData(BDateEditKoniecInventury, EditObjektInventarizacia, "DatumUkoncenia")
        Fw.Win.SpolFun.BindXpoData(BTextEditHmotneZodpOsoba, EditObjektInventarizacia, "HmotneZodpovednaOsoba")
        Fw.Win.SpolFun.BindXpoData(BTextEditOsobaZodpZaInv, EditObjektInventarizacia, "ZodpovednaOsobaVykonanie")
        Fw.Win.SpolFun.BindXpoData(BTextEditSchvalil, EditObjektInventarizacia, "Schvalil")
        Fw.Win.SpolFun.BindXpoData(BDateEditSchvaleneDen, EditObjektInventarizacia, "SchvaleneDatum")


    End Sub

    ''' <summary>
    ''' Account, currency and the three amounts are locked because code fills them: the handlers
    ''' below or the record's own calculations.
    ''' </summary>
    Private Sub NastavControls()
        BEditUcetPokladne.ReadOnly = True
        BEditMena.ReadOnly = True
        BCalcEditFyzickyStav.ReadOnly = True
        BCalcEditUcotvnyStav.ReadOnly = True
        BCalcEditRozdiel.ReadOnly = True
    End Sub

    ''' <summary>
    ''' The grid is initialised on Load, after the constructor has bound the editors. The account
    ''' row is shown only for PU, matching NastavCisloPokladne, which fills it only under PU.
    ''' </summary>
    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializujGrid()

        If Me.AplikaciaData.Licencie.AppJU Then
            BLayoutUcetPokladne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ElseIf Me.AplikaciaData.Licencie.AppPU Then
            BLayoutUcetPokladne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub

    ''' <summary>
    ''' Resolves the chosen key as a tAgendaPenaznyDennik in every case, but the result is applied
    ''' only when the record is the JU subclass.
    ''' </summary>
    Private Sub BEditNazovPokladne_ValueChanged() Handles BEditNazovPokladne.EditValueChanged
        Dim iOid As Guid = CType(BEditNazovPokladne.EditValue, Guid)
        Dim oPokladna As tAgendaPenaznyDennik = Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(iOid)

        ' Order matters: the agenda must be set before the rows are rebuilt and the balance at the
        ' date is computed, and the physical amount is then reset to 0 for a new count.
        If TypeOf EditObjektInventarizacia Is tInventarizaciaPokladneJu Then
            CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik = oPokladna
            EditObjektInventarizacia.NastavRiadkyInventarizacie()
            EditObjektInventarizacia.NastavStavKuDatumu()
            EditObjektInventarizacia.FyzickyStav = 0
        End If

        ' The rebuilt collection is a new data source, so the grid is pointed at it again rather
        ' than reinitialised.
        UPanelGridInventarizaciaPoklade1.GridControl.DataSource = EditObjektInventarizacia.RiadkyInventarizacie
        NastavCisloPokladne()
        NastavMenuPokladne()
    End Sub

    ''' <summary>
    ''' The null-conditional chain yields Nothing when no register or account is set, which clears
    ''' the editor instead of throwing.
    ''' </summary>
    Private Sub NastavCisloPokladne()
        If AplikaciaData.Licencie.AppPU Then
            BEditUcetPokladne.EditValue = EditObjektInventarizacia.Pokladna?.Ucet?.Ucet
        End If

    End Sub

    ''' <summary>
    ''' Shows the currency code. When the agenda or register exists but has no currency, the field
    ''' shows "EUR"; when none is selected, it is left empty.
    ''' </summary>
    Private Sub NastavMenuPokladne()
        If AplikaciaData.Licencie.AppJU Then
            BEditMena.EditValue = CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik?.Mena?.KodMeny

            If Not CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik Is Nothing Then
                If CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik.Mena Is Nothing Then
                    BEditMena.EditValue = "EUR"
                End If
            End If

            ' When Mena is Nothing the chain gives Nothing, which If treats as False. So the
            ' warning and dialog appear only for an existing currency whose nominal values are
            ' empty.
            If CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik?.Mena?.NominalneHodnoty.IsEmpty Then
                Info.Vystraha("Nominálne hodnoty pre danú menu nie sú zadané (nastavujú sa v kóde meny).")
                ' The dialog commits in its own unit of work, so the currency held in Uow is stale
                ' afterwards. That is why it is reloaded from the database and the rows are
                ' rebuilt from the new values.
                Dim edp As EditDetailParametre = New EditDetailParametre()

                edp.AplikaciaWin = AplikaciaWin
                edp.EditMod = EditMod.NovyObjekt
                edp.EditObject = CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik?.Mena
                edp.EditObjectType = GetType(tMena)
                edp.Commit = True
                edp.UseMyUow = True

                Dim frm As EditMena = New EditMena(edp)
                frm.ShowDialog()

                'nutne aktualizovat objekt ktory je ulozeny v pokladnici
                CType(EditObjektInventarizacia, tInventarizaciaPokladneJu).AgendaDennik?.Mena.ReloadFromDB()

                EditObjektInventarizacia.NastavRiadkyInventarizacie()
                UPanelGridInventarizaciaPoklade1.GridControl.DataSource = EditObjektInventarizacia.RiadkyInventarizacie
            End If

        ElseIf AplikaciaData.Licencie.AppPU Then
            BEditMena.EditValue = CType(EditObjektInventarizacia, tInventarizaciaPokladne).Pokladna?.Mena?.KodMeny

            If CType(EditObjektInventarizacia, tInventarizaciaPokladne).Pokladna IsNot Nothing Then
                If CType(EditObjektInventarizacia, tInventarizaciaPokladne).Pokladna.Mena Is Nothing Then
                    BEditMena.EditValue = "EUR"
                End If
            End If

            ' Same flow as the JU branch, but it reads the currency from Pokladna instead of
            ' AgendaDennik.
            If CType(EditObjektInventarizacia, tInventarizaciaPokladne)?.Pokladna?.Mena?.NominalneHodnoty.IsEmpty Then
                Info.Vystraha("Nominálne hodnoty pre danú menu nie sú zadané (nastavujú sa v kóde meny).")
                Dim edp As EditDetailParametre = New EditDetailParametre()

                edp.AplikaciaWin = AplikaciaWin
                edp.EditMod = EditMod.NovyObjekt
                edp.EditObject = CType(EditObjektInventarizacia, tInventarizaciaPokladne)?.Pokladna?.Mena
                edp.EditObjectType = GetType(tMena)
                edp.Commit = True
                edp.UseMyUow = True

                Dim frm As EditMena = New EditMena(edp)
                frm.ShowDialog()

                'nutne aktualizovat objekt ktory je ulozeny v pokladnici
                CType(EditObjektInventarizacia, tInventarizaciaPokladne).Pokladna.Mena.ReloadFromDB()

                EditObjektInventarizacia.NastavRiadkyInventarizacie()
                UPanelGridInventarizaciaPoklade1.GridControl.DataSource = EditObjektInventarizacia.RiadkyInventarizacie
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once on Load with the record's current row collection; later handlers only swap
    ''' DataSource.
    ''' </summary>
    Private Sub InicializujGrid()
        UPanelGridInventarizaciaPoklade1.InitAsParent(EditObjektInventarizacia.RiadkyInventarizacie, Nothing, AplikaciaWin, False, False, Nothing)
        UPanelGridInventarizaciaPoklade1.InitColumns()
    End Sub

    ''' <summary>
    ''' Wraps the single edited record in a new collection on Uow, typed to the licence's subclass,
    ''' and previews the matching report: the PU report name carries a PU suffix.
    ''' </summary>
    Private Sub BSimpleButtonTlac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlac.Click
        If AplikaciaData.Licencie.AppJU Then
            Dim lXPCollectionSun As New Fw.Data.XPCollectionSun(Uow, GetType(tInventarizaciaPokladneJu), False)

            lXPCollectionSun.Add(EditObjektInventarizacia)

            Dim rptPrehladSwift As New ReportPrehladBaseEcoSun(Me, Nothing,
                                        GetType(tInventarizaciaPokladneJu), lXPCollectionSun,
                                        "RPT_FENREVEL_TlacInventurnyPodklad", String.Empty,
                                        "Inventúrny podklad", Nothing, False)
            rptPrehladSwift.ShowPreviewReport(Nothing, Nothing, False)
        ElseIf AplikaciaData.Licencie.AppPU Then
            Dim lXPCollectionSun As New Fw.Data.XPCollectionSun(Uow, GetType(tInventarizaciaPokladne), False)

            lXPCollectionSun.Add(EditObjektInventarizacia)

            Dim rptPrehladSwift As New ReportPrehladBaseEcoSun(Me, Nothing,
                                        GetType(tInventarizaciaPokladne), lXPCollectionSun,
                                        "RPT_FENREVEL_TlacInventurnyPodkladPU", String.Empty,
                                        "Inventúrny podklad", Nothing, False)
            rptPrehladSwift.ShowPreviewReport(Nothing, Nothing, False)
        End If


    End Sub

    ''' <summary>
    ''' This handler does not call NastavRiadkyInventarizacie; it re-points the grid at the record's
    ''' current rows. NastavMenuPokladne can reopen the currency dialog on every validation while
    ''' the nominal values stay empty.
    ''' </summary>
    Private Sub BDateEditDatumInventarizacie_Validated(sender As Object, e As EventArgs) Handles BDateEditDatumInventarizacie.Validated
        UPanelGridInventarizaciaPoklade1.GridControl.DataSource = EditObjektInventarizacia.RiadkyInventarizacie

        NastavCisloPokladne()
        NastavMenuPokladne()
    End Sub

    ''' <summary>
    ''' For both licences this reads the currency through Pokladna, and it exits before opening the
    ''' dialog when there is none. The reload and row rebuild run only when the dialog returns OK,
    ''' because the dialog commits in its own unit of work.
    ''' </summary>
    Private Sub BEditMena_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BEditMena.ButtonClick
        Dim edPar As EditDetailParametre = New EditDetailParametre

        edPar.AplikaciaWin = AplikaciaWin
        edPar.EditMod = EditMod.Edit

        edPar.EditObject = EditObjektInventarizacia?.Pokladna?.Mena
        edPar.EditObjectType = GetType(tMena)

        edPar.UseMyUow = True
        edPar.Commit = True

        If edPar.EditObject Is Nothing Then Exit Sub

        Dim frm As EditMena = New EditMena(edPar)

        If frm.ShowDialog() = DialogResult.OK Then
            If EditObjektInventarizacia?.Pokladna?.Mena IsNot Nothing Then
                'nutne aktualizovat objekt ktory je ulozeny v pokladnici
                EditObjektInventarizacia.Pokladna.Mena.ReloadFromDB()
                EditObjektInventarizacia.NastavRiadkyInventarizacie()
                UPanelGridInventarizaciaPoklade1.GridControl.DataSource = EditObjektInventarizacia.RiadkyInventarizacie
            End If

        End If
    End Sub
End Class
End Namespace
