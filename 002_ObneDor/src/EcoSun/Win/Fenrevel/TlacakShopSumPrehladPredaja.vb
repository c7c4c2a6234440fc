' Builds a one-row sales summary for a report from receipts chosen by filters on a
' uPanelGridShopPredaj panel and by the date editors on this form. PoShowGroup copies the panel's
' period, state and DKP filters into this form, and Validator checks the dates against the
' application year. Tlac then creates a fresh unit of work and display collection, and
' PripravMainKolekciu loads the matching tParagon rows and totals their amounts, VAT rates and
' payments into one tTlacakSumPrehladPredaja. That object is added to MainCollection before
' PripravReport runs, and DajNadpis builds the heading from the same inputs. Option Compare Text
' makes the "Všetky" string checks case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Public Class TlacakShopSumPrehladPredaja
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the panel from the parameters; PoShowGroup uses it without a null check, so this form
    ''' expects the panel to be set.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ObneDor.EcoSun.Win.TlacakParametreEcoSun, ByVal lstruTlacakTree As ObneDor.EcoSun.Win.TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        panelPredaja = lParamParEcoSun.Panel
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private panelPredaja As ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopPredaj
    Private lrpt As ObneDor.Fw.Win.ReportPrehladBase = Nothing

    Public Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As ObneDor.EcoSun.Win.eTypTlace) As Boolean
        ' Each print creates a new unit of work and collection, so rows from an earlier print are
        ' not carried over into this one.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaDataEcoSun)
        TypCollection = GetType(ObneDor.EcoSun.Data.tTlacakSumPrehladPredaja)
        MainCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, TypCollection, False)

        Dim lParam As New ReportParObjEcoSun With {.RozlozenieReportu = oTlacakTree.NazovRepxVlastne}

        ' The summary row and the report are built only when the base print step succeeds;
        ' TypTlace is passed on as the odkial argument.
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If PripravMainKolekciu(TypTlace) Then
                PripravReport("RPT_SHOP_SumPrehladPredaja", oTlacakTree.NodeNazov, Nothing, Nothing, lParam, Nothing, False)
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Adds the custom layout for the same report name that Tlac prepares, but only for tree
        ' items with a nonzero TypStav under parent index 102.
        Select Case oTlacakTree.TypStav
            Case Is <> 0
                Select Case oTlacakTree.ParentIndex
                    Case 102
                        PridajVlastne(oTlacakTree, "RPT_SHOP_SumPrehladPredaja")
                End Select
        End Select
    End Sub

    Public Overloads Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        Dim _DatumOd As Date
        Dim _DatumDo As Date

        Dim uzaver As tTlacakSumPrehladPredaja = New tTlacakSumPrehladPredaja(Uow)

        _DatumOd = CDate(BDateEditOd.EditValue).Date
        _DatumDo = CDate(BDateEditDo.EditValue).Date

        Dim crit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim critDenUzavierky As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim critDatumUzatvorenia As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        parentTlacakParam.objtParametreReport.NadpisHlavny = DajNadpis()

        ' Filters on DKP only when the panel's value is neither empty nor "Všetky"; a missing
        ' panel or editor leaves crit as Nothing, so no DKP filter is applied.
        Select Case String.IsNullOrEmpty(panelPredaja?.BarEditItemBlockyDKPFilter?.EditValue?.ToString())
            Case False
                Select Case (panelPredaja.BarEditItemBlockyDKPFilter.EditValue.ToString() <> "Všetky")
                    Case True
                        crit = CriteriaOperator.Parse(String.Format("{0} = ?", "DKP"), panelPredaja.BarEditItemBlockyDKPFilter.EditValue.ToString())
                End Select
        End Select

        ' Predaj mode keeps receipts where DokladDennejUzavierkyExistuje is False and Prehlad
        ' keeps those where it is True; any other mode, or no panel, leaves this criterion unset.
        Select Case panelPredaja IsNot Nothing
            Case True
                Dim typ As uPanelGridShopPredaj.eTypZobrazeniaGridu
                typ = panelPredaja.TypZobrazeniaGridu
                Select Case typ
                    Case uPanelGridShopPredaj.eTypZobrazeniaGridu.Predaj
                        critDenUzavierky = CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), False)
                    Case uPanelGridShopPredaj.eTypZobrazeniaGridu.Prehlad
                        critDenUzavierky = CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), True)
                End Select
        End Select


        Select Case BCheckEditVsetkyZaznamy.Checked
            Case False
                ' GetDate drops the time, so both ends are inclusive by day; with Od equal to Do,
                ' a receipt closed late on that day still matches.
                critDatumUzatvorenia = CriteriaOperator.Parse(String.Format("(GetDate({0}) >= ?) And (GetDate({1}) <= ?)", "DatumUzatvorenia", "DatumUzatvorenia"), _DatumOd, _DatumDo)
        End Select

        ' The DevExpress And operator ignores Nothing operands, so unset criteria drop out, and
        ' with none set every tParagon is loaded. ToList reads the rows once, so the sums below
        ' work on the same list.
        Dim mojeParagony = (New ObneDor.Fw.Data.XPCollectionSun(Of tParagon)(Uow, crit And critDenUzavierky And critDatumUzatvorenia)).ToList()

        uzaver.Paragony = mojeParagony
        parentTlacakParam.objtParametreReport.Nadpis1 = TriedenieDPK.Text

        ' Normal receipts and invoice payments are summed separately, while Obrat_Celkom sums
        ' every header type; for example, 100 normal plus 40 invoice gives 140 when there are no
        ' other types.
        uzaver.Obrat_UhradyPredaj = mojeParagony.Where(Function(p) p.TypHlavicky = tParagon.eTypHlavicky.Normalna).Select(Function(p) p.Celkom).Sum()
        uzaver.Obrat_FA = mojeParagony.Where(Function(p) p.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury).Select(Function(p) p.Celkom).Sum()
        uzaver.Obrat_Celkom = mojeParagony.Select(Function(p) p.Celkom).Sum()

        ' All returns True on an empty list, so when no receipts match, the subtitle is "Oprava
        ' základu dane".
        parentTlacakParam.objtParametreReport.Nadpis2 = If(mojeParagony.All(Function(f) f.ParagonVratenieOriginal IsNot Nothing AndAlso f.Celkom < 0), "Oprava základu dane", "Dodanie tovaru a služieb")

        uzaver.SumarDph = tParagon.DajSumarSadziebDph(mojeParagony, Nothing)

        ' Flattens the payments of every loaded receipt so that lSumuj can total them by payment
        ' kind.
        Dim vsetkyPlatby As IEnumerable(Of tPlatba) = mojeParagony.SelectMany(Function(f) f.Platby.Cast(Of tPlatba)())

        ' Sums the payments of one kind, taking CiastkaMath or Ciastka as chosen by the flag; only
        ' cash and cent rounding use CiastkaMath.
        Dim lSumuj =
                Function(druh As eDruhPlatidla, dajCiastkaMath As Boolean)
                    Return vsetkyPlatby.
                    Where(Function(p) p.Platidlo.DruhPlatidla = druh).
                    Select(Function(p) If(dajCiastkaMath, p.CiastkaMath, p.Ciastka)).
                    Sum()
                End Function

        uzaver.ObratPlatidlo_Hotovost = lSumuj(eDruhPlatidla.Hotovost, True)
        uzaver.ObratPlatidlo_PlatobnaKarta = lSumuj(eDruhPlatidla.PlatobnaKarta, False)
        uzaver.ObratPlatidlo_QrKod = lSumuj(eDruhPlatidla.QrKod, False)
        uzaver.ObratPlatidlo_GastroListok = lSumuj(eDruhPlatidla.GastroListok, False)
        uzaver.ObratPlatidlo_Kupon = lSumuj(eDruhPlatidla.Kupon, False)
        uzaver.ObratPlatidlo_Poukazka = lSumuj(eDruhPlatidla.Poukazka, False)
        uzaver.ObratPlatidlo_CentoveVyrovnanie = lSumuj(eDruhPlatidla.CentoveVyrovnanie, True)

        ' The payment total copies the receipt total and is not the sum of the per-kind amounts
        ' above.
        uzaver.ObratPlatidlo_Celkom = uzaver.Obrat_Celkom

        ' Exactly one row is added even when no receipts match, so CheckDataSource still sees a
        ' count of one.
        MainCollection.Add(uzaver)

        Return True
    End Function

    ''' <summary>
    ''' Heading is the fixed prefix, then the year or the date range, then ", DKP" with its value,
    ''' then a closure note for Predaj or Prehlad mode.
    ''' </summary>
    Private Function DajNadpis() As String
        Dim Nadpis As String = "Sumárny prehľad predaja:"
        Dim _DatumOd As Date
        Dim _DatumDo As Date
        Dim rozsahDatumov As String

        If Me.BCheckEditVsetkyZaznamy.Checked = True Then
            Nadpis += String.Format(" {0}", Uow.AplikaciaDataEcoSun.Rok())
        Else
            _DatumOd = CDate(BDateEditOd.EditValue).Date
            _DatumDo = CDate(BDateEditDo.EditValue).Date

            rozsahDatumov = VratRozsahDatumov(_DatumOd, _DatumDo)
            Nadpis += String.Format(" {0}", rozsahDatumov)
        End If

        ' Only Nothing becomes "Všetky"; an empty editor value is shown as empty text.
        Dim DKP As String = panelPredaja?.BarEditItemBlockyDKPFilter?.EditValue?.ToString
        If DKP Is Nothing Then
            DKP = "Všetky"
        End If

        Nadpis += String.Format(", DKP {0}", DKP)

        Select Case (panelPredaja IsNot Nothing)
            Case True
                Dim typ As uPanelGridShopPredaj.eTypZobrazeniaGridu
                typ = panelPredaja.TypZobrazeniaGridu
                Select Case typ
                    Case uPanelGridShopPredaj.eTypZobrazeniaGridu.Predaj
                        Nadpis += ", bločky v uzávierkach"
                    Case uPanelGridShopPredaj.eTypZobrazeniaGridu.Prehlad
                        Nadpis += ", bločky bez uzávierky"
                End Select
        End Select
        Return Nadpis
    End Function

    ''' <summary>
    ''' Tells the base class that printing comes from the grid with summary records.
    ''' </summary>
    Public Overrides Function JeTlacZGridu() As (Boolean, eAkeZaznamyGridu)
        Return (True, eAkeZaznamyGridu.Sumar)
    End Function

    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        Dim MyDataSource As XPCollectionSunDisplay = TryCast(lDataSource, XPCollectionSunDisplay)

        ' Accepts the data only when it is an XPCollectionSunDisplay holding at least one item.
        If MyDataSource IsNot Nothing AndAlso MyDataSource.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Equal dates give a single dd.MM.yyyy value; different dates give "from - to".
    ''' </summary>
    Private Function VratRozsahDatumov(ByVal DatumOd As Date, ByVal DatumDo As Date) As String
        If DatumOd = DatumDo Then
            Return DatumOd.ToString("dd.MM.yyyy")
        End If
        Return DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
    End Function

    Public Overrides Function Validator() As Boolean
        MyBase.Validator()
        ' Dates are required only when "all records" is unchecked; otherwise the date filter is
        ' not used.
        If BCheckEditVsetkyZaznamy.Checked = False Then
            If (BDateEditOd.EditValue Is Nothing) OrElse (CDate(BDateEditOd.EditValue).IsEmpty()) OrElse (BDateEditDo Is Nothing) OrElse (CDate(BDateEditDo.EditValue).IsEmpty()) Then
                Info.Zakaz("Nie sú zvolené dátumy")
                Return False
            End If
        End If

        ' For a calendar year, both dates must fall in the same year and in the application's
        ' year. Otherwise the accounting year must contain both dates.
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            If BDateEditOd.EditValue IsNot Nothing AndAlso BDateEditDo.EditValue IsNot Nothing Then
                If BDateEditOd.DateTime.Year <> BDateEditDo.DateTime.Year Then
                    Info.Zakaz("Dátumy musia byť v jednom roku")
                    Return False
                End If
            End If

            If BDateEditOd.EditValue IsNot Nothing OrElse BDateEditDo.EditValue IsNot Nothing Then
                If BDateEditOd.DateTime.Year <> Uow.AplikaciaDataEcoSun.RokAkoInt OrElse BDateEditDo.DateTime.Year <> Uow.AplikaciaDataEcoSun.RokAkoInt Then
                    Info.Zakaz(String.Format("Dátumy musia byť v rovnakom roku ako tabuľka z ktorej sa zostava spúšťa ({0})", Uow.AplikaciaDataEcoSun.Rok))
                    Return False
                End If
            End If
        Else
            If BDateEditOd.EditValue IsNot Nothing AndAlso BDateEditDo.EditValue IsNot Nothing Then
                If Not (Uow.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(BDateEditOd.DateTime) AndAlso Uow.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(BDateEditDo.DateTime)) Then
                    Info.Zakaz(String.Format("Dátumy musia byť v účtovnom roku tabuľky z ktorej sa zostava spúšťa ({0})", Uow.AplikaciaDataEcoSun.Rok))
                    Return False
                End If
            End If
        End If


        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' DajHraniceDatumov turns the panel's period filter into start and end dates (Item1,
        ' Item2), and these fill the date editors.
        Dim RozmedziDatumovOdAz = panelPredaja.DajHraniceDatumov(panelPredaja.BarEditItemBlockyObdobieFilter.EditValue.ToString())
        BDateEditOd.EditValue = RozmedziDatumovOdAz.Item1
        BDateEditDo.EditValue = RozmedziDatumovOdAz.Item2

        TriedenieStavBlockov.Text = panelPredaja.BarEditItemBlockyStavFilter.EditValue.ToString
        TriedenieObdobie.Text = panelPredaja.BarEditItemBlockyObdobieFilter.EditValue.ToString
        ' This text becomes Nadpis1 in PripravMainKolekciu.
        TriedenieDPK.Text = panelPredaja.BarEditItemBlockyDKPFilter.EditValue.ToString

    End Sub

    Public Overrides Sub OznamPrazdneData()
        ' The message shows the editor dates even when "all records" is checked.
        ObneDor.Fw.Win.Info.Oznam($"Podľa aktuálneho triedenia nie su pre tlač v rozahu dátumu od {CDate(BDateEditOd.EditValue).ToString("dd.MM.yyyy")} do {CDate(BDateEditDo.EditValue).ToString("dd.MM.yyyy")} žiadne dáta.")
    End Sub

    Private Sub BCheckEditVsetkyZaznamy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVsetkyZaznamy.CheckedChanged
        ' Hides the date editors while "all records" is checked; in that state PripravMainKolekciu
        ' skips the date criterion and DajNadpis shows the year instead of a date range.
        BLayoutControlOd.ContentVisible = Not BCheckEditVsetkyZaznamy.Checked
        BLayoutControlDo.ContentVisible = Not BCheckEditVsetkyZaznamy.Checked
    End Sub
End Class
End Namespace
