' Narrows the data source of a dependent lookup editor to the rows of the organization,
' establishment or case picked in a parent editor, and clears the dependent value when it no
' longer fits. The other routines open the copy of a document or production order that lives in
' its source year. They look the source year up in the application's main years, build a unit of
' work for that year with a month taken from the object, find the object with the same Oid there
' and open it in the edit window. Text comparison mode makes string equality, such as the "-"
' checks, case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Module SpolFunES

    ''' <summary>
    ''' Nastaví filter podľa Organizácie a Prevádzky, nevyhovujúci výber zruší
    ''' </summary>
    Public Sub NastavFilterPodlaOrganizacieAPrevadzky(LookUp As bLookUpEditXno, LookUpOrg As bGridLookUpEditXno, LookUpOrgPrev As bGridLookUpEditXno)
        ' With no data source there is nothing to filter, so the routine returns at once and the
        ' current value is kept.
        If IsNothing(LookUp.Properties.DataSource) Then Exit Sub
        ' The organization-only branch runs when an organization is set and no establishment is.
        ' The organization-and-establishment branch runs when both are set. Every other case,
        ' including an establishment without an organization, falls to the Else branch and removes
        ' the filter.
        If MaHodnotu(LookUpOrg.EditValue) AndAlso Not MaHodnotu(LookUpOrgPrev.EditValue) Then

            ' A parent showing "-" leaves the existing filter untouched: it is neither replaced
            ' nor cleared.
            If Not LookUpOrg.Text = "-" Then
                ' EditValue here is the selected persistent object, so its Oid is read late-bound
                ' and used as the query parameter.
                CType(LookUp.Properties.DataSource, XPCollectionSun).FilterCriteria = CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                ' The current selection is cleared only when it carries an organization (not
                ' Nothing, not DBNull) whose Oid differs from the chosen one. Selections without
                ' an organization are kept.
                If MaHodnotu(LookUp.EditValue) AndAlso Not IsNothing(LookUp.EditValue.Organizacia) AndAlso Not IsDBNull(LookUp.EditValue.Organizacia) AndAlso LookUp.EditValue.Organizacia.Oid <> LookUpOrg.EditValue.Oid Then
                    LookUp.EditValue = Nothing
                End If
            End If
        ElseIf MaHodnotu(LookUpOrg.EditValue) AndAlso MaHodnotu(LookUpOrgPrev.EditValue) Then
            If Not LookUpOrg.Text = "-" AndAlso Not LookUpOrgPrev.Text = "-" Then

                CType(LookUp.Properties.DataSource, XPCollectionSun).FilterCriteria = CriteriaOperator.Parse("Organizacia.Oid=? And Prevadzka.Oid=?", LookUpOrg.EditValue.Oid, LookUpOrgPrev.EditValue.Oid)
                If MaHodnotu(LookUp.EditValue) AndAlso Not IsNothing(LookUp.EditValue.Organizacia) AndAlso Not IsDBNull(LookUp.EditValue.Organizacia) AndAlso LookUp.EditValue.Organizacia.Oid <> LookUpOrg.EditValue.Oid AndAlso Not IsNothing(LookUp.EditValue.Prezadzka) AndAlso Not IsDBNull(LookUp.EditValue.Prevadzka) AndAlso LookUp.EditValue.Prevadzka.Oid <> LookUpOrgPrev.EditValue.Oid Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' Removing the criteria shows every row of the collection again, and the current
            ' selection is kept.
            CType(LookUp.Properties.DataSource, XPCollectionSun).FilterCriteria = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Nastaví filter podľa danej Organizácie, nevyhovujúci výber zruší
    ''' </summary>
    Public Sub NastavFilterPodlaOrganizacie(LookUp As bSearchLookUpEditXno, LookUpOrg As bSearchLookUpEditXno)

        If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

        If MaHodnotu(LookUpOrg.EditValue) Then


            If Not LookUpOrg.Text = "-" Then

                ' The server-mode source takes the condition as a fixed filter on
                ' FixedFilterCriteria, not on FilterCriteria as the plain collection does.
                CType(LookUp.Properties.DataSource, ObneDor.Fw.Data.XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                If MaHodnotu(LookUp.EditValue) AndAlso Not IsNothing(LookUp.EditValue.Organizacia) AndAlso Not IsDBNull(LookUp.EditValue.Organizacia) AndAlso LookUp.EditValue.Organizacia.Oid <> LookUpOrg.EditValue.Oid Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' Clearing the fixed filter lifts the organization restriction and leaves the current
            ' value as it is.
            CType(LookUp.Properties.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Nastaví filter podľa danej Organizácie, nevyhovujúci výber zruší
    ''' </summary>
    Public Sub NastavFilterPodlaOrganizacie(LookUp As bSearchLookUpEditLinq, LookUpOrg As bSearchLookUpEditLinq)

        If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

        If MaHodnotu(LookUpOrg.EditValue) Then


            If Not LookUpOrg.Text = "-" Then


                ' In the Linq editor, EditValue is the key itself, not an object, so it is passed
                ' directly and compared directly with dataRow.Oid below.
                LookUp.UpdateWhere(CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue))
                ' The selected row is read through EditValueObject. The null-conditional yields
                ' Nothing when nothing is selected, and the clearing test below then fails.
                Dim dataRow = CObj(LookUp.EditValueObject)?.Organizacia
                If MaHodnotu(LookUp.EditValue) AndAlso Not IsNothing(dataRow) AndAlso Not IsDBNull(dataRow) AndAlso dataRow.Oid <> LookUpOrg.EditValue Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' Passing Nothing to UpdateWhere removes the organization condition from the query.
            LookUp.UpdateWhere(Nothing)

        End If


    End Sub
    ''' <summary>
    ''' Nastaví filter podľa daného Prípadu, nevyhovujúci výber zruší
    ''' </summary>
    Public Sub NastavFilterPodlaPripadu(LookUp As bSearchLookUpEditLinq, LookUpPripad As bSearchLookUpEditLinq)

        If IsNothing(LookUp.Properties.DataSource) Then Exit Sub

        If MaHodnotu(LookUpPripad.EditValue) Then


            If Not LookUpPripad.Text = "-" Then


                ' Same pattern as the organization filter, but keyed on the case: EditValue of the
                ' case editor is used as the Pripad.Oid parameter.
                LookUp.UpdateWhere(CriteriaOperator.Parse("Pripad.Oid=?", LookUpPripad.EditValue))
                Dim dataRow = CObj(LookUp.EditValueObject)?.Pripad
                If MaHodnotu(LookUp.EditValue) AndAlso Not IsNothing(dataRow) AndAlso Not IsDBNull(dataRow) AndAlso dataRow.Oid <> LookUpPripad.EditValue Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' No case selected, so the case condition is dropped and the value is kept.
            LookUp.UpdateWhere(Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Opens the source-year copy of an order. A missing ZdrojRok means the document was not
    ''' carried over, so the user is told and nothing opens.
    ''' </summary>
    Public Sub OtvorMinulorocnuObjednavku(lobjednavka As tDokladOPF)
        If lobjednavka Is Nothing Then Exit Sub
        If lobjednavka.ZdrojRok Is Nothing Then
            ObneDor.Fw.Win.Info.Oznam("Tento doklad nie je prevedený zo staršieho roku.")
            Exit Sub
        End If
        Dim _uowOstatniRok As UnitOfWorkEcoSun
        Dim _rok As AppRok = Nothing
        ' The year's settings come from the main-year dictionary of the application data reached
        ' through the document's own unit of work.
        If DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData.ROTDict.HlavneRoky.TryGetValue(lobjednavka.ZdrojRok, _rok) Then
            ' For a calendar year, the month passed on is the document's ObdobieMesiac as text,
            ' e.g. 3 becomes "3". Otherwise, ZdrojRok is converted to Integer and the month comes
            ' from the document's Datum.
            If _rok.JeKalendarny Then
                _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, lobjednavka.ZdrojRok, eAplikaciaTyp.Ecosun, CType(lobjednavka, XpoEcoSunObdobie).ObdobieMesiac.ToString)
            Else
                _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(lobjednavka.ZdrojRok, Integer), eAplikaciaTyp.Ecosun, CType(lobjednavka, tDokladFENREVELShop).Datum.Month.ToString)
            End If
        Else
            ' A source year not found in the dictionary is handled like a non-calendar year.
            _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(lobjednavka.ZdrojRok, Integer), eAplikaciaTyp.Ecosun, CType(lobjednavka, tDokladFENREVELShop).Datum.Month.ToString)
        End If
        If lobjednavka IsNot Nothing Then
            Dim _objednavkaOstatniRok As tDokladOPF
            ' The search uses the document's runtime type and its current Oid. It therefore relies
            ' on the carried-over document keeping the same Oid in the source year.
            _objednavkaOstatniRok = CType(_uowOstatniRok.FindObject(lobjednavka.GetType, CriteriaOperator.Parse("Oid=?", lobjednavka.Oid)), tDokladOPF)
            If _objednavkaOstatniRok IsNot Nothing Then
                'Ak existuje v ostatnom roku, otvorím ho v editačnom okne
                AplikaciaWin.MainForm.SpustEditOknoEditObj(_objednavkaOstatniRok, , _uowOstatniRok.AplikaciaData.odkazAplikaciaWin, , 1)
                ' After the edit-window call returns, the current-year document is reloaded, so
                ' its state is read again from storage.
                lobjednavka.DeepReload()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as for orders, for tDokladCPCD documents. There is no reload after opening, and no
    ''' message when the source-year copy is not found.
    ''' </summary>
    Public Sub OtvorMinulorocnuCP(lobjednavka As tDokladCPCD)
        If lobjednavka Is Nothing Then Exit Sub
        If lobjednavka.ZdrojRok Is Nothing Then
            ObneDor.Fw.Win.Info.Oznam("Tento doklad nie je prevedený z minulého roku.")
            Exit Sub
        End If
        Dim _uowOstatniRok As UnitOfWorkEcoSun
        Dim _rok As AppRok = Nothing
        If DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData.ROTDict.HlavneRoky.TryGetValue(lobjednavka.ZdrojRok, _rok) Then
            If _rok.JeKalendarny Then
                _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, lobjednavka.ZdrojRok, eAplikaciaTyp.Ecosun, CType(lobjednavka, XpoEcoSunObdobie).ObdobieMesiac.ToString)
            Else
                _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(lobjednavka.ZdrojRok, Integer), eAplikaciaTyp.Ecosun, CType(lobjednavka, tDokladFENREVELShop).Datum.Month.ToString)
            End If
        Else
            _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(lobjednavka, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(lobjednavka.ZdrojRok, Integer), eAplikaciaTyp.Ecosun, CType(lobjednavka, tDokladFENREVELShop).Datum.Month.ToString)
        End If
        If lobjednavka IsNot Nothing Then
            Dim _objednavkaOstatniRok As tDokladCPCD
            _objednavkaOstatniRok = CType(_uowOstatniRok.FindObject(lobjednavka.GetType, CriteriaOperator.Parse("Oid=?", lobjednavka.Oid)), tDokladCPCD)
            If _objednavkaOstatniRok IsNot Nothing Then
                'Ak existuje v ostatnom roku, otvorím ho v editačnom okne
                AplikaciaWin.MainForm.SpustEditOknoEditObj(_objednavkaOstatniRok, , _uowOstatniRok.AplikaciaData.odkazAplikaciaWin, , 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Otvorí výrobný príkaz z minulého roka, ak je prevedený
    ''' </summary>
    ''' <param name="vyrobnyPrikaz">Aktuálny výrobný príkaz</param>
    Public Sub OtvoriMinulorocnyVP(vyrobnyPrikaz As tVyrobnyPrikaz)
        ' A production order uses ZdrojovyRok instead of ZdrojRok, and the year/month choice below
        ' follows the same rules as for documents.
        If vyrobnyPrikaz Is Nothing Then Exit Sub
        With vyrobnyPrikaz
            If .ZdrojovyRok Is Nothing Then
                ObneDor.Fw.Win.Info.Oznam("Tento výrobný príkaz nie je prevedený z minulého roku.")
                Exit Sub
            End If


            Dim _uowOstatniRok As UnitOfWorkEcoSun
            Dim _rok As AppRok = Nothing
            If DirectCast(DirectCast(vyrobnyPrikaz, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData.ROTDict.HlavneRoky.TryGetValue(vyrobnyPrikaz.ZdrojovyRok, _rok) Then
                If _rok.JeKalendarny Then
                    _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(vyrobnyPrikaz, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, vyrobnyPrikaz.ZdrojovyRok, eAplikaciaTyp.Ecosun, CType(vyrobnyPrikaz, XpoEcoSunObdobie).ObdobieMesiac.ToString)
                Else
                    _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(vyrobnyPrikaz, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(vyrobnyPrikaz.ZdrojovyRok, Integer), eAplikaciaTyp.Ecosun, CType(vyrobnyPrikaz, tDokladFENREVELShop).Datum.Month.ToString)
                End If
            Else
                _uowOstatniRok = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(DirectCast(DirectCast(vyrobnyPrikaz, XpoEcoSun).Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, CType(vyrobnyPrikaz.ZdrojovyRok, Integer), eAplikaciaTyp.Ecosun, CType(vyrobnyPrikaz, tDokladFENREVELShop).Datum.Month.ToString)
            End If

            ' The generic FindObject fixes the searched type to tVyrobnyPrikaz and matches on the
            ' current order's Oid.
            Dim vyrobnyPrikazMinulyRok = _uowOstatniRok.FindObject(Of tVyrobnyPrikaz)(CriteriaOperator.Parse("Oid = ?", vyrobnyPrikaz.Oid))
            If vyrobnyPrikazMinulyRok IsNot Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(vyrobnyPrikazMinulyRok, , _uowOstatniRok.AplikaciaData.odkazAplikaciaWin, , 1)
            Else
                ' Reached when the source-year unit of work holds no production order with that
                ' Oid. The user is told and no window opens.
                ObneDor.Fw.Win.Info.Oznam("Nepodarilo sa nájsť pôvodný výrobný príkaz. Zdá sa že bol vymazaný.")
            End If
        End With
    End Sub
End Module
