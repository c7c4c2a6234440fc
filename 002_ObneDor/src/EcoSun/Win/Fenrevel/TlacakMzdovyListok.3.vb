' Prints wage-slip reports in five variants, selected by oTlacakTree.ParentIndex, which every
' method here branches on. InitControls hides all option groups and then shows only the groups the
' current variant needs. It also binds that variant's worker, employment-relation or
' production-order pickers. The Load handler moves focus to the variant's first input. Tlac
' validates the input, sets TypCollection, builds MainCollection, runs the base print and
' collection steps, and then picks the report name. ChcemPridatVlastne maps each variant to the
' same report names for user-defined views.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ExtensionsControl

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakMzdovyListok
    Inherits TlacakEcoSun

    Private Sub InitControls()

        ' Each array groups the layout items that are shown or hidden together. A variant switches
        ' whole groups on, never single items.
        Dim oscPolozky As LayoutControlItem() = {BLayoutControlItemOSC, LayoutControlItemLookupPracovnik}
        Dim pracovniciPolozky As LayoutControlItem() = {BLayoutControlItemComboPracovnici, BEmptySpaceItemPracovnici}
        Dim doplnkovePolozky As LayoutControlItem() = {BLayoutControlItem1, BLayoutControlItem2, BEmptySpaceItem2}
        Dim pracPomeryPolozky As LayoutControlItem() = {BLayoutControlItemPracPomery}
        Dim datumPolozky As LayoutControlItem() = {BLayoutControlItemDatumOd, BLayoutControlItemDatumDo, BEmptySpaceItem1, BEmptySpaceItem6}
        Dim vpPolozky As LayoutControlItem() = {layComboVP, BEmptySpaceItemComboVP}
        Dim xmlPolozky As LayoutControlItem() = {BEmptySpaceItemXml1, SimpleSeparatorXml, BEmptySpaceItemXml2, BEmptySpaceItem5, SimpleLabelItem1, layXmlCisloDodavatela, layCisloZasielky, layXmlCisloVyrobku, BEmptySpaceItem10, layXmlPriecinok, layLabelDragXml, layBtnGenerovatXml, BEmptySpaceItemXml3}

        ' Every group is hidden first, so that after the Select only the groups switched on for
        ' the current variant stay visible. Variants not listed keep everything hidden.
        SetVisibility({oscPolozky, pracovniciPolozky, doplnkovePolozky, pracPomeryPolozky, datumPolozky, vpPolozky, xmlPolozky}, False, False)

        Select Case oTlacakTree.ParentIndex
            Case eTypTlace.MzdoveListky
                SetVisibility({oscPolozky, doplnkovePolozky}, True, True)
                ' The server-side lookup is limited to persons whose Organizacia.Oid equals the
                ' own organisation's Oid. The NameOf calls build the criteria text
                ' "Organizacia.Oid = ?", and the Oid is passed as its parameter.
                xpPracovnici = New XPServerCollectionSourceSun(Uow, GetType(tOsoba)) With {.FixedFilterCriteria = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tOsoba.Organizacia), NameOf(tOsoba.Oid)), ADE.Nastavenia.Global.VlastnaOrganizacia.Oid)}
                BindXpoGridLookup(BGridLookUpEditPracovnik, NameOf(tOsoba.CeleMeno), xpPracovnici, NameOf(Pracovnik), {NameOf(tOsoba.OSC), NameOf(tOsoba.Priezvisko), NameOf(tOsoba.Meno)})

            Case eTypTlace.MzdoveListkySumarizacia
                SetVisibility({pracovniciPolozky, doplnkovePolozky}, True, True)
                ' A fresh NastaveniaTlaceMzdovyListok replaces Pracovnik. The checked combo then
                ' binds to its Pracovnik property and starts from that new object's value.
                Pracovnik = New NastaveniaTlaceMzdovyListok()
                pracovnici = Uow.Query(Of tOsoba)().Where(Function(p) p.Organizacia.Oid = ADE.Nastavenia.Global.VlastnaOrganizacia.Oid).OrderBy(Function(p) p.OSC)
                BindCheckedComboBox(BCheckedComboBoxEditPracovnik, pracovnici, NameOf(tOsoba.CeleMenoCislo), NameOf(tOsoba.Oid), NameOf(Pracovnik.Pracovnik), Pracovnik.Pracovnik)


            Case eTypTlace.MzdoveListkySumarizaciaVelvorix

                SetVisibility({pracPomeryPolozky, datumPolozky}, True, True)

                Dim LisPP As List(Of String) = New List(Of String)

                ' Builds labels of the form "surname name Č. PP: n" from standard task slips.
                ' Distinct collapses the many slips of one worker and relation into one entry. The
                ' list is sorted as text, so for the same name "Č. PP: 10" comes before "Č. PP:
                ' 2".
                LisPP.AddRange((From t As tUkolovyListok In Uow.Query(Of tUkolovyListok)
Where t.Typ = eTypUkolovehoListka.Standardny
Select t.Pracovnik.Priezvisko & " " & t.Pracovnik.Meno & " Č. PP: " & CStr(t.CisloPracPomeru)
Distinct).OrderBy(Function(x) x).ToList)

                ' The items are plain strings, so no display or value member names are given.
                BindCheckedComboBox(BCheckedComboBoxEditPP, LisPP, "", "", , Nothing)


            ' This variant shows the same controls and builds the same relation list as the
            ' previous one. It differs only in the report chosen in Tlac.
            Case eTypTlace.MzdoveListkySumarizaciaRucneUpravy

                SetVisibility({pracPomeryPolozky, datumPolozky}, True, True)

                Dim LisPP As List(Of String) = New List(Of String)
                LisPP.AddRange((From t As tUkolovyListok In Uow.Query(Of tUkolovyListok)
Where t.Typ = eTypUkolovehoListka.Standardny
Select t.Pracovnik.Priezvisko & " " & t.Pracovnik.Meno & " Č. PP: " & CStr(t.CisloPracPomeru)
Distinct).OrderBy(Function(x) x).ToList)
                BindCheckedComboBox(BCheckedComboBoxEditPP, LisPP, "", "", , Nothing)

            Case eTypTlace.MzdoveListkySkenovaneVRealomCase_PoVP

                SetVisibility({datumPolozky, vpPolozky, xmlPolozky}, True, True)

                ' Collects the production orders referenced by slips of the real-time scanned
                ' type. Distinct lists each order once, however many slips point to it.
                Dim VPVD As IEnumerable(Of tVyrobnyPrikaz) = Uow.Query(Of tUkolovyListok)().Where(Function(x) x.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase).OrderBy(Function(x) x.Cislo).Select(Function(x) x.VyrobnyPrikaz).Distinct().ToList()

                BindCheckedComboBox(BCheckedComboBoxEditVP, VPVD, NameOf(tVyrobnyPrikaz.Cislo), NameOf(tVyrobnyPrikaz.Oid), , Nothing)

                ' The label is not a drop target. The MouseDown handler attached here gives it its
                ' mouse behaviour.
                BLabelDragXml.AllowDrop = False
                AddHandler BLabelDragXml.MouseDown, AddressOf BLabelDragXml_MouseDown
                BLabelDragXml.Text = "(Žiadny súbor)"
        End Select

        ' These integer formats are applied whatever the variant, including to edits that may be
        ' hidden.
        BCalcEditOSC.SetFormatInteger()
        BCalcEditObdobie.SetFormatInteger()
        BCalcEditRok.SetFormatInteger()
    End Sub

    ''' <summary>
    ''' Only the two variants with a single obvious first input set focus. The other variants keep
    ''' the form's default focus.
    ''' </summary>
    Private Sub EditUkolovyListokRallevik_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Select Case oTlacakTree.ParentIndex
            Case eTypTlace.MzdoveListky
                ActiveControl = BCalcEditOSC
            Case eTypTlace.MzdoveListkySumarizacia
                ActiveControl = BCheckedComboBoxEditPracovnik

        End Select

    End Sub

    ''' <summary>
    ''' Returns a success flag and a message. Only the scanned-per-order variant is checked; every
    ''' other variant returns (True, empty).
    ''' </summary>
    Private Function Validacia() As (Boolean, String)

        Select Case oTlacakTree.ParentIndex


            Case eTypTlace.MzdoveListkySkenovaneVRealomCase_PoVP

                Dim StartDate As Date = DajNastaveniaTlaceDatumOd()
                Dim EndDate As Date = DajNastaveniaTlaceDatumDo()

                ' In a calendar year, every year from the start year to the end year is listed. A
                ' range crossing a year end yields two years and is rejected. A one-year range
                ' passes only when that year equals RokAkoInt.
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Dim years = Enumerable.Range(StartDate.Year, EndDate.Year - StartDate.Year + 1).ToList()
                    If years.Count() > 1 OrElse (years.Count() = 1 AndAlso years.First <> Uow.AplikaciaData.RokAkoInt()) Then
                        Return (False, "Je možné zvoliť rozsah dátumov od-do len v roku, v ktorom je otvorená tabuľka úkolových lístkov")
                    End If
                Else
                    ' In a non-calendar year, both ends of the range must lie inside AppRok as
                    ' judged by ObsahujeDatum. This allows ranges that cross a calendar year end.
                    If Not (Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(StartDate) AndAlso Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(EndDate)) Then
                        Return (False, "Je možné zvoliť rozsah dátumov od-do len v roku, v ktorom je otvorená tabuľka úkolových lístkov")

                    End If

                End If

        End Select

        Return (True, String.Empty)
    End Function


    ''' <summary>
    ''' Validation runs before anything else. On failure Zakaz shows the message and nothing is
    ''' built or printed.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        Dim valid = Validacia()

        If Not valid.Item1 Then
            Zakaz(valid.Item2)
            Return False
        End If

        ' The wait cursor covers only the collection building, and is reset before the base print
        ' step.
        Cursor.Current = Cursors.WaitCursor

        Select Case oTlacakTree.ParentIndex
            Case eTypTlace.MzdoveListky
                ' TypCollection must match the item type of the collection assigned next, since
                ' both are set together for each variant.
                TypCollection = GetType(tUkolovyListok)
                MyBase.MainCollection = PripravKolekciuNaTlac_MzdoveListky()
            Case eTypTlace.MzdoveListkySumarizacia
                TypCollection = GetType(tMzdovyListokReportSumarizacia)
                MyBase.MainCollection = PripravKolekciuNaTlac_MzdoveListkySumarizacia()
            Case eTypTlace.MzdoveListkySumarizaciaVelvorix
                TypCollection = GetType(tUkolovyListok)
                MyBase.MainCollection = PripravKolekciuNaTlac_MzdoveListky_Sumarizacia_Velvorix()

            ' This variant reuses the same collection builder as the previous one. The two
            ' variants differ only in the report names used below and in ChcemPridatVlastne.
            Case eTypTlace.MzdoveListkySumarizaciaRucneUpravy

                TypCollection = GetType(tUkolovyListok)
                MyBase.MainCollection = PripravKolekciuNaTlac_MzdoveListky_Sumarizacia_Velvorix()

            Case eTypTlace.MzdoveListkySkenovaneVRealomCase_PoVP

                TypCollection = GetType(tMzdovyListokReportSkenovanePoVP)
                MyBase.MainCollection = PripravKolekciuNaTlac_MzdoveListkySkenovaneVRealomCase_PoVP(False)

        End Select

        Cursor.Current = Cursors.Default

        ' A report is prepared only when both MyBase.Tlac and PripravMainKolekciu succeed. If
        ' either returns False, the method still returns True without preparing a report. False is
        ' returned only for a variant with no report name.
        If MyBase.Tlac(odkial, lcotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case eTypTlace.MzdoveListky
                        PripravReport("RPT_FENREVEL_MzdovyListokZamestnanec", oTlacakTree.NodeNazov)

                    Case eTypTlace.MzdoveListkySumarizacia
                        PripravReport("RPT_FENREVEL_MzdovyListokSumarizacia", oTlacakTree.NodeNazov)

                    Case eTypTlace.MzdoveListkySumarizaciaVelvorix
                        PripravReport("RPT_FENREVEL_MzdovyListokZamestnanecVelvorix", oTlacakTree.NodeNazov)
                    Case eTypTlace.MzdoveListkySumarizaciaRucneUpravy
                        PripravReport("RPT_FENREVEL_MzdovyListokSumarizaciaVelvorix", oTlacakTree.NodeNazov)
                    Case eTypTlace.MzdoveListkySkenovaneVRealomCase_PoVP
                        PripravReport("RPT_FENREVEL_MzdovyListokSkenovany", oTlacakTree.NodeNazov)

                    Case Else
                        Return False
                End Select
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Applies only when the tree node is in UserView state. Each variant registers under the same
    ''' report name that Tlac uses for it.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.UserView Then
            Select Case oTlacakTree.ParentIndex
                Case eTypTlace.MzdoveListky
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListokZamestnanec")
                Case eTypTlace.MzdoveListkySumarizacia
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListokSumarizacia")

                Case eTypTlace.MzdoveListkySumarizaciaVelvorix
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListokZamestnanecVelvorix")

                Case eTypTlace.MzdoveListkySumarizaciaRucneUpravy
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListokSumarizaciaVelvorix")

                Case eTypTlace.MzdoveListkySkenovaneVRealomCase_PoVP
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_MzdovyListokSkenovany")

            End Select
        End If
    End Sub


End Class

End Namespace
