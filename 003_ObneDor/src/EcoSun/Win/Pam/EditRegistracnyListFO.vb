' An edit form for a single tPamRegistracnyListFO record that binds each editor, through
' base-class helpers, to a property or nested property path of the edited object. On load, a new
' record gets defaults: the parent employment and its employee, insurance dates, the personnel
' officer, and the period from AplikaciaData.ROT. Choosing an employee narrows the employment
' lookup and copies employee data into read-only fields. Choosing an employment copies its data
' into the form and rebuilds the employee-type lookup, keeping only entries still valid at the
' employment's start. InitProperties does the bindings and then derives the working-time scope and
' employment-type radio from the record's stored employment.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Pam
Partial Public Class EditRegistracnyListFO
        Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Every editor is bound before FieldsFromEditObj and the employment-derived fields run, so
    ''' those steps read the values the bindings loaded.
    ''' </summary>
    Private Sub InitProperties()

        ' The employment lookup starts with every tPamPracovnyPomer in the edit unit of work;
        ' NastavFilterPodlaZamestnanca later narrows this same XPCollectionSun by setting its
        ' Criteria.
        MyBase.BindXpoLookup(BLookUpEditXnoPracPomer,
                             "CelyNazovPP",
                             New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer)),
                             "PracovnyPomer!",
                             "Cislo", $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.CeleMeno)}")

        BEnumGridLookUpEditTypRLFO.SetParams(Me, NameOf(tPamRegistracnyListFO.TypRLFO), GetType(enumTypRLFO), False)

        MyBase.BindXpoTextEdit(BCalcEditMesiac, NameOf(tPamRegistracnyListFO.Mesiac))

        MyBase.BindXpoTextEdit(BCalcEditRok, NameOf(tPamRegistracnyListFO.Rok))

        MyBase.BindXpoLookup(BLookUpEditXnoZamestnanec,
                             "CeleMeno",
                             New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)),
                             "Zamestnanec!",
                             "PriezviskoMenoTitul")

        ' This lookup is bound through the employment's parameters rather than the record itself,
        ' and its data source is replaced whenever the employment changes.
        MyBase.BindXpoLookup(BLookUpEditZamestnanecTyp,
                             "TypCisloPopis",
                             New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhRLFO)),
                             $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.DruhRLFO)}!",
                             NameOf(tcisDruhRLFO.TypZamestnancaSP), NameOf(tcisDruhRLFO.TypZamestnancaSPcislo), NameOf(tcisDruhRLFO.Popis))

        ' Only DruhRLFO entries whose PlatnostDO is now or later, or null, are offered, sorted by
        ' Triedenie; Now() is evaluated once here, not on each dropdown.
        MyBase.BindXpoLookup(BLookUpEditZamestnanecTypRLFO,
                             "TypCisloPopis",
                             New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhRLFO), CriteriaOperator.Parse($"{NameOf(tcisDruhRLFO.PlatnostDO)}>=? Or Isnull({NameOf(tcisDruhRLFO.PlatnostDO)})", Now()), New DevExpress.Xpo.SortProperty($"{NameOf(tcisDruhRLFO.Triedenie)}", DevExpress.Xpo.DB.SortingDirection.Ascending)),
                             $"{NameOf(tPamRegistracnyListFO.DruhRLFO)}!",
                             NameOf(tcisDruhRLFO.TypZamestnancaSP), NameOf(tcisDruhRLFO.TypZamestnancaSPcislo), NameOf(tcisDruhRLFO.Popis))


        ' The account editor points at the employment parameters' BankovyUcet, while
        ' NastavPoliaPodlaZamestnanca fills it from the employee's HlavnyUcet.
        MyBase.BindXpoLookup(BLookUpEditXnoUcet,
                             "IBANformat",
                             New XPCollectionSun(EditUnitOfWork, GetType(tBankovyUcet)),
                             $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.BankovyUcet)}!",
                             "IBANformat", $"{NameOf(tBankovyUcet.BankUstav)}.{NameOf(tBankUstav.Skratka)}")

        ' The personnel-officer list comes from DataSpolFun.XpColPlatniUzivatelia, called with
        ' Nothing as its second argument.
        MyBase.BindXpoLookup(BLookUpEditPersonalista,
                             "LoginMeno",
                             DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing),
                             $"{NameOf(tPamRegistracnyListFO.Personalista)}!",
                             NameOf(tUzivatel.LoginMeno))

        MyBase.BindXpoTextEdit(BDateEditVznikPoistenia, NameOf(tPamRegistracnyListFO.DatumVznikuPoistenia))

        MyBase.BindXpoTextEdit(BDateEditZanikPoistenia, NameOf(tPamRegistracnyListFO.DatumZanikuPoistenia))

        MyBase.BindXpoTextEdit(BDateEditVznikPravVztahu, NameOf(tPamRegistracnyListFO.DatumVznikuPravnehoVztahu))

        MyBase.BindXpoTextEdit(BDateEditVznikPrerusenia, NameOf(tPamRegistracnyListFO.DatumVznikuPrerusenia))

        MyBase.BindXpoTextEdit(BDateEditZanikPrerusenia, NameOf(tPamRegistracnyListFO.DatumZanikuPrerusenia))

        MyBase.BindXpoLookup(BLookUpEditXnoDovodPrerusenia,
                             NameOf(tCisDovodPrerusenia.Nazov),
                             New XPCollectionSun(EditUnitOfWork, GetType(tCisDovodPrerusenia)),
                             $"{NameOf(tPamRegistracnyListFO.DovodPrerusenia)}!",
                             NameOf(tCisDovodPrerusenia.Kod), NameOf(tCisDovodPrerusenia.Nazov))

        MyBase.BindXpoTextEdit(BDateEditNarodenieDietata, NameOf(tPamRegistracnyListFO.DatumNarodeniaDietata))

        MyBase.BindXpoTextEdit(BDateEditZaciatokMD, NameOf(tPamRegistracnyListFO.DatumZaciatkuMD))

        MyBase.BindXpoTextEdit(BDateEditKoniecMD, NameOf(tPamRegistracnyListFO.DatumSkonceniaMD))

        MyBase.BindXpoTextEdit(BDateEditZaciatokRD, NameOf(tPamRegistracnyListFO.DatumZaciatkuRD))

        MyBase.BindXpoTextEdit(BDateEditKoniecRD, NameOf(tPamRegistracnyListFO.DatumSkonceniaRD))

        MyBase.BindXpoTextEdit(BDateEditZruseniePrihlasenia, NameOf(tPamRegistracnyListFO.DatumZruseniaPrihlasenia))

        MyBase.BindXpoTextEdit(BDateEditVznikZmeny, NameOf(tPamRegistracnyListFO.DatumVznikuZmeny))

        MyBase.BindXpoTextEdit(BDateEditDatumOdoslania, NameOf(tPamRegistracnyListFO.DatumOdoslania))

        MyBase.BindXpoTextEdit(BTextEditVykonPraceStat, NameOf(tPamRegistracnyListFO.StatVykonuPrace))

        ' These two date editors bind to properties of the related employment, not to fields of
        ' the record.
        MyBase.BindXpoDateEdit(BDateEditOznUplatnenieOOP, $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.OznUplatnenieOOP)}")

        MyBase.BindXpoDateEdit(BDateEditOznUkoncUplatnenieOOP, $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.OznUkoncUplatnenieOOP)}")


        ' Both checkboxes bind through the employee's PamKmenParametre, so their values belong to
        ' the employee's parameter object.
        MyBase.BindXpoCheckEdit(BCheckEditZam50Percent, $"{NameOf(tPamRegistracnyListFO.Zamestnanec)}.{NameOf(tPamKmen.PamKmenParametre)}.{NameOf(tPamKmenParam.ZamestnanecStatutar50perc)}")

        MyBase.BindXpoCheckEdit(BCheckEditPodlaParagraf7, $"{NameOf(tPamRegistracnyListFO.Zamestnanec)}.{NameOf(tPamKmen.PamKmenParametre)}.{NameOf(tPamKmenParam.DochodcaZrazky)}")

        MyBase.BindXpoCheckEdit(BCheckEditObecnyPolicajt, $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.ObecPolicajt)}")

        MyBase.BindXpoTextEdit(BTextEditMiestoVykonuPrace, $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.MiestoVykonuPrace)}")
        ' The work type is shown as the KodNazov of the employment's ISCO-08 classification.
        MyBase.BindXpoTextEdit(BTextEditDruhVykonavanejPrace, $"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.StatisISCO08)}.{NameOf(tPamStatisticISCO08.KodNazov)}")

        ' Fills the personnel officer's birth number from the stored Personalista, which is
        ' already bound at this point.
        FieldsFromEditObj()
        ' Reads the employment from the edited object, not from the lookup; if there is none, the
        ' scope field and type radio are left untouched.
        Dim PracovnyPomer As tPamPracovnyPomer = DirectCast(EditObject, tPamRegistracnyListFO).PracovnyPomer

        If IsNothing(PracovnyPomer) = False Then

            ' For DruhZamestnania codes "000" and "009", contracted hours are shown; a null
            ' DruhZamestnania falls to the Else branch because ?. yields Nothing. Parametre itself
            ' is not null-checked here.
            If PracovnyPomer.DruhZamestnania?.DruhZamestnania = "000" OrElse PracovnyPomer.DruhZamestnania?.DruhZamestnania = "009" Then
                ' "#.##" trims trailing zeros, and Replace turns a comma decimal separator into a
                ' dot: 37.5 hours gives "37.5", 40 gives "40", and 0 gives an empty string.
                BTextEditRozsahPracCasu.EditValue = PracovnyPomer.Parametre.UvazokHodin.ToString("#.##").Replace(",", ".")
            Else
                '(zamestnanie na plný úväzok, 99.99 = 100%)
                BTextEditRozsahPracCasu.EditValue = 99.99D.ToString("#.##").Replace(",", ".")
            End If


            'Zaškrtnuté podľa nastavenia TYP PP v PpParam
            If DataSpolFun.MaHodnotu(PracovnyPomer.TypPracovnehoPomeru) Then
                ' TVC1, TVC2, TVC3 and TPP map to radio indexes 0 to 3; any other value keeps the
                ' current selection but still disables the group.
                Select Case PracovnyPomer.TypPracovnehoPomeru
                    Case EnumPracovnyPomerTyp.TVC1

                        BRadioGroupTypPP.SelectedIndex = 0
                    Case EnumPracovnyPomerTyp.TVC2

                        BRadioGroupTypPP.SelectedIndex = 1
                    Case EnumPracovnyPomerTyp.TVC3

                        BRadioGroupTypPP.SelectedIndex = 2
                    Case EnumPracovnyPomerTyp.TPP

                        BRadioGroupTypPP.SelectedIndex = 3
                End Select
                ' Once a type exists on the employment, the radio is locked so it always mirrors
                ' the employment.
                BRadioGroupTypPP.Enabled = False
            End If


        End If
    End Sub

    ''' <summary>
    ''' Runs only when the parent is exactly tPamPracovnyPomer (a GetType equality, so subclasses do
    ''' not match), and locks both the employment and employee lookups.
    ''' </summary>
    Private Sub FieldsFromParent()
        If IsNothing(ParentObject) = False Then
            If CType(ParentObject, Object).GetType() = GetType(tPamPracovnyPomer) Then

                Dim PracovnyPomer As tPamPracovnyPomer = DirectCast(ParentObject, tPamPracovnyPomer)
                ' Assigning EditValue raises EditValueChanged, so
                ' BLookUpEditXnoPracPomer_EditValueChanged also fills the fields derived from the
                ' employment.
                BLookUpEditXnoPracPomer.EditValue = PracovnyPomer
                BLookUpEditXnoPracPomer.Enabled = False
                Dim zamestnanec As tPamKmen = PracovnyPomer.Zamestnanec
                If IsNothing(zamestnanec) Then
                    ' With no employee on the employment, the employment stays locked but the
                    ' employee lookup and insurance dates are not set.
                    Exit Sub
                End If
                BLookUpEditXnoZamestnanec.EditValue = zamestnanec
                BLookUpEditXnoZamestnanec.Enabled = False
                ' Writes the date both to the object and to the editor, so the two agree
                ' immediately.
                DirectCast(EditObject, tPamRegistracnyListFO).DatumVznikuPoistenia = PracovnyPomer.Zaciatok
                BDateEditVznikPoistenia.EditValue = DirectCast(EditObject, tPamRegistracnyListFO).DatumVznikuPoistenia
                ' An open-ended employment (Koniec without a value) leaves the insurance end date
                ' as it was.
                If PracovnyPomer.Koniec.HasValue Then
                    DirectCast(EditObject, tPamRegistracnyListFO).DatumZanikuPoistenia = PracovnyPomer.Koniec.Value
                    BDateEditZanikPoistenia.EditValue = DirectCast(EditObject, tPamRegistracnyListFO).DatumZanikuPoistenia
                End If
            End If
        End If
    End Sub

    'Doplní polia na EditFO z objektu zamestnanca a prac.pomeru
    Private Sub FieldsFromEditObj()

        ' Locks the birth-number field only when the stored user resolves to a person through
        ' AktualnaOsobaFromUnit.
        Dim UserPersonalista As tUzivatel = DirectCast(EditObject, tPamRegistracnyListFO).Personalista
        If IsNothing(UserPersonalista) = False Then
            Dim Personalista As tOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(UserPersonalista, EditUnitOfWork, Nothing)
            If IsNothing(Personalista) = False Then
                BTextEditPersonalistaRC.EditValue = Personalista.RodneCislo
                BTextEditPersonalistaRC.Enabled = False
            End If

        End If
    End Sub

    'Load formulára
    Private Sub EditRegistracnyListFO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The current user's person is resolved on every load, but it is used only in the
        ' new-record branch.
        Dim AktualnaOsoba As tOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork), EditUnitOfWork, Nothing)

        ' Defaults apply only to new records; an existing record keeps its stored values.
        If EditMod = ObneDor.Fw.Win.EditMod.emNew Then
            ' Parent data comes first, so the personnel-officer and period defaults below are
            ' applied after the employment handlers have run.
            FieldsFromParent()
            'Nastav aktualnuy login uzivatel ako personalistu
            BLookUpEditPersonalista.EditValue = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
            If IsNothing(AktualnaOsoba) = False Then
                ' The birth number is set directly here, because assigning the lookup does not run
                ' FieldsFromEditObj.
                BTextEditPersonalistaRC.EditValue = AktualnaOsoba.RodneCislo
            End If
            ' The month comes from ROT.Obdobie and the year from ROT.AppRok.Rok, so a new record
            ' defaults to the application's current period.
            BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
            BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
            BDateEditVznikZmeny.EditValue = Today
        End If
    End Sub

    'BeforeSave formulára
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        ' Adds no checks of its own; saving follows the base form's logic unchanged.
        Return MyBase.BeforeSave(TypSave)
    End Function



    'Nastaví filter pre Lookup Pracovný pomer a Zamestnanec
    Private Sub NastavFilterPodlaZamestnanca(LookUpPracPomer As bLookUpEditXno, LookUpZam As bLookUpEditXno)
        ' Without a data source there is no collection to filter, so nothing changes.
        If IsNothing(LookUpPracPomer.Properties.DataSource) Then
            Exit Sub
        End If
        If DataSpolFun.MaHodnotu(LookUpZam.EditValue) Then
            ' When the lookup text is "-", the existing criteria stay as they are.
            If LookUpZam.Text <> "-" Then
                ' Filters employments by the employee's Oid. If the selected employment belongs to
                ' another employee (for example Oid 7 while the employee is Oid 5), it is cleared
                ' below.
                DirectCast(LookUpPracPomer.Properties.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Zamestnanec.Oid=?", DirectCast(LookUpZam.EditValue, tPamKmen).Oid)
                If DataSpolFun.MaHodnotu(LookUpPracPomer.EditValue) Then
                    If IsNothing(DirectCast(LookUpPracPomer.EditValue, tPamPracovnyPomer).Zamestnanec) = False Then
                        ' Checks for both Nothing and DBNull before reading Zamestnanec.Oid.
                        If IsDBNull(DirectCast(LookUpPracPomer.EditValue, tPamPracovnyPomer).Zamestnanec) = False Then
                            If DirectCast(LookUpPracPomer.EditValue, tPamPracovnyPomer).Zamestnanec.Oid <> DirectCast(LookUpZam.EditValue, tPamKmen).Oid Then
                                LookUpPracPomer.EditValue = Nothing
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' An empty employee removes the filter, so all employments are listed again.
            DirectCast(LookUpPracPomer.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    'Nastavenie Poli na RLFO podľa práv pomeru
    ' -Doplnenie zamestnanca
    ' -Doplnenie pracovného pomeru na druhú stranu
    ' -Nastavenie Polí
    Private Sub NastavPoliaPodlaPracPomeru()
        ' Assumes a non-empty tPamPracovnyPomer; the only caller shown checks MaHodnotu first.
        Dim PracovnyPomer As tPamPracovnyPomer = CType(BLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer)

        'Nastav Typ zamestnanca podla aktualneho Pracovného pomeru v RLFO
        If IsNothing(PracovnyPomer.Parametre) = False Then BLookUpEditZamestnanecTyp.EditValue = PracovnyPomer.Parametre.DruhRLFO

        'Prenesenie Pæ z pracovného pomeru
        BTextEditPracovnyPomerKod.EditValue = PracovnyPomer.PracPomerNaDobu

        'Vykonavanie práce na území štátu:
        BTextEditPracovnyPomerKod.Enabled = False
        ' The state comes from the workplace municipality's StatObce, matched against
        ' tStat.StatKod. If no match is found, the field stays editable with its old value.
        If IsNothing(PracovnyPomer.StatisObecPracoviska) = False AndAlso String.IsNullOrEmpty(PracovnyPomer.StatisObecPracoviska.StatObce) = False Then
            Dim Stat As tStat = EditUnitOfWork.FindObject(Of tStat)(CriteriaOperator.Parse("StatKod = ?", PracovnyPomer.StatisObecPracoviska.StatObce))
            If IsNothing(Stat) = False Then
                BTextEditVykonPraceStat.EditValue = Stat.Skratka2
                BTextEditVykonPraceStat.Enabled = False
            End If
        End If


        'Prenesenie vzniku pravnehoVztahu
        BDateEditVznikPoistenia.EditValue = PracovnyPomer.Zaciatok

        ' Each time the employment changes, its Zaciatok overwrites both the insurance start and
        ' the legal-relationship start.
        BDateEditVznikPravVztahu.EditValue = PracovnyPomer.Zaciatok
    End Sub

    'Nastavenie Poli kmeňových údajov na RLFO podla zamestnanca
    Private Sub NastavPoliaPodlaZamestnanca()
        ' Assumes a non-empty tPamKmen; the handler checks MaHodnotu before calling.
        Dim Zamestnanec As tPamKmen = CType(BLookUpEditXnoZamestnanec.EditValue, tPamKmen)

        ' - Doplnenie Rodného čísla zamestnanca
        BTextEditRodneCislo.EditValue = Zamestnanec.RodneCislo
        ' Fields copied from the employee are disabled, so they always reflect the employee's
        ' master data.
        BTextEditRodneCislo.Enabled = False

        ' - Nastaví sa typ zamestnanec Zamestnanec
        BCheckEditZamestnanec.EditValue = Zamestnanec.Zamestnanec
        BCheckEditZamestnanec.Enabled = False

        'Nastav bankový účet
        BLookUpEditXnoUcet.EditValue = Zamestnanec.HlavnyUcet
        ' This writes the employee's main account into the employment-parameters account path
        ' bound above.
        BLookUpEditXnoUcet.Enabled = False

        'Nastav Variabilný symbol poistenca
        If IsNothing(Zamestnanec.SocPoistovna) = False Then
            ' The variable symbol is set and locked only when the employee has a social insurance
            ' record; otherwise the previous value remains.
            BTextEditVariabilnySymbol.EditValue = Zamestnanec.SocPoistovna.VariabilnySymbol
            BTextEditVariabilnySymbol.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing the employee does nothing here, so the existing filter and copied fields stay in
    ''' place.
    ''' </summary>
    Private Sub BLookUpEditXnoZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoZamestnanec.EditValueChanged
        If DataSpolFun.MaHodnotu(BLookUpEditXnoZamestnanec.EditValue) Then
            'V prípade hodnoty v ZAMESTANCOVEJ zložke nastaví v Právny vzťah len PC s vybraným zamestnancom
            NastavFilterPodlaZamestnanca(BLookUpEditXnoPracPomer, BLookUpEditXnoZamestnanec)
            NastavPoliaPodlaZamestnanca()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the employment also does nothing, so the earlier derived values remain.
    ''' </summary>
    Private Sub BLookUpEditXnoPracPomer_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoPracPomer.EditValueChanged
        If DataSpolFun.MaHodnotu(BLookUpEditXnoPracPomer.EditValue) Then
            NastavPoliaPodlaPracPomeru()
            ' Replaces the type lookup's source. Entries now count as valid when PlatnostDO is on
            ' or after the employment's Zaciatok, or null, instead of the Now() bound used in
            ' InitProperties.
            BLookUpEditZamestnanecTyp.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhRLFO),
                                                                  CriteriaOperator.Parse($"{NameOf(tcisDruhRLFO.PlatnostDO)}>=? Or Isnull({NameOf(tcisDruhRLFO.PlatnostDO)})", DirectCast(BLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer).Zaciatok),
                                                                  New DevExpress.Xpo.SortProperty($"{NameOf(tcisDruhRLFO.Triedenie)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        End If
    End Sub
    'Nastav práva
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        ' The requested right lAkeOpravnenie is ignored; access is always checked against
        ' "PristupAgendaPAM".
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

End Class
End Namespace
