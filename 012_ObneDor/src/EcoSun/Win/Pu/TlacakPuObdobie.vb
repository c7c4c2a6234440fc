' Collects print parameters for two general-ledger reports, builds the data collection each one
' prints, and chooses its layout. PoShowGroup fills the account and HS pickers and shows the
' layout items for the current report. Tlac calls the base print and then PripravMainKolekciu.
' That method builds the period list, sets period parameters on the unit of work, narrows tDennik
' entries and passes them to VypocetTlacakHlavnaKniha. The maHS field is set during the card
' calculation and then picks the card layout in both Tlac and ChcemPridatVlastne. Uow is replaced
' by the constructor and by each picker-fill method, so later queries use the last one created.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPuObdobie

    ''' <summary>
    ''' Radio index 0 enables the period lookup and any other index disables it. PripravMainKolekciu
    ''' reads the same index to decide whether the card's end period comes from BLookUpEdit1 or from
    ''' the year's PocetObdobi.
    ''' </summary>
    Private Sub BRadioGroupObdobieAU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupObdobieAU.SelectedIndexChanged
        If BRadioGroupObdobieAU.SelectedIndex = 0 Then
            BLookUpEdit1.Enabled = True
        Else
            BLookUpEdit1.Enabled = False
        End If
    End Sub

    Dim AplikaciaData As ObneDor.Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes the print parameters to the base form, marks the output as a report and creates the
    ''' unit of work used by the queries below.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.Report
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        ' Stores the HS checkbox state as the text "True" or "False", so the report reads it as a
        ' string parameter.
        oMemoryParametreRpt.otPrametreRPT.Parameter4 = If(CBool(BCheckEditPoHS.EditValue), "True", "False")
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The shared report object is keyed by the parent tree index, the same value that selects
        ' the branch below.
        Dim lParSpolocnyEcoSun As New ReportParObjEcoSun() With {.idTlace = oTlacakTree.ParentIndex}
        ' The collection and layout are prepared only when the base print succeeds. If
        ' PripravMainKolekciu returns False, no report is prepared, but Parameter1 is still set
        ' and the function still returns True.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case eReportPreview.RPT_PU_HlavnaKnihaPohyby
                        ' For the movements report, the HS layout follows the checkbox directly.
                        If CBool(BCheckEditPoHS.EditValue) Then
                            PripravReport("RPT_PU_HlavnaKnihaPohybyHS", oTlacakTree.NodeNazov, Nothing, Nothing, lParSpolocnyEcoSun, Nothing, False)
                        Else
                            PripravReport("RPT_PU_HlavnaKnihaPohyby", oTlacakTree.NodeNazov, Nothing, Nothing, lParSpolocnyEcoSun, Nothing, False)
                        End If
                    Case eReportPreview.RPT_PU_HlavnaKnihaKartaAnalytickyUcet
                        ' For the card report, maHS is the value returned by
                        ' VypocetKartaAnalytickyUcet during the PripravMainKolekciu call just
                        ' above, so the layout follows the calculation's result rather than the
                        ' checkbox alone.
                        If maHS Then
                            PripravReport("RPT_PU_HlavnaKnihaKartaAnalytickyUcetHS", oTlacakTree.NodeNazov, Nothing, Nothing, lParSpolocnyEcoSun, Nothing, False)
                        Else
                            PripravReport("RPT_PU_HlavnaKnihaKartaAnalytickyUcet", oTlacakTree.NodeNazov, Nothing, Nothing, lParSpolocnyEcoSun, Nothing, False)
                        End If
                End Select
            End If
            ' The period text for the header is taken from the period panel after the layout is
            ' prepared.
            oMemoryParametreRpt.otPrametreRPT.Parameter1 = UPanelVyberObdobia1.GetVybraneObdobieText
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs only for tree items with status MaVlastne and registers the same layout names that Tlac
    ''' would choose. For the card report it reads maHS as the last PripravMainKolekciu left it;
    ''' before any print it is False, so the non-HS name is used.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case eReportPreview.RPT_PU_HlavnaKnihaPohyby
                    If CBool(BCheckEditPoHS.EditValue) Then
                        MyBase.PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaPohybyHS")
                    Else
                        MyBase.PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaPohyby")
                    End If
                Case eReportPreview.RPT_PU_HlavnaKnihaKartaAnalytickyUcet
                    If maHS Then
                        MyBase.PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaKartaAnalytickyUcetHS")
                    Else
                        MyBase.PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaKartaAnalytickyUcet")
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Holds the range text produced by the most recent PripravMainKolekciu call.
    ''' </summary>
    Dim lObdobie As String
    Dim maHS As Boolean

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

        Dim lRet As Boolean = True

        Dim lucty As New List(Of String)
        Dim lhoSt As New List(Of String)
        Dim lzoznObd As New List(Of Integer)

        ' If nothing is checked, each picker returns the codes of all its items, so an empty
        ' selection means every account or HS.
        lucty = DajOznaceneHodnoty(EditUcty)
        lhoSt = DajOznaceneHodnoty(EditHospodarskeStrediska)
        lzoznObd = DajZoznamObdobi()

        ' A non-calendar year with an empty period list is rejected with a message. The indexing
        ' below needs at least one entry.
        If Not DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny AndAlso lzoznObd.Count = 0 Then
            Info.Oznam($"Vybraný dátumový interval nepatrí do účtovného roka {DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok}.")
            Return False
        End If

        ' The period parameters use only the first and last entries. For example, interval 3..5
        ' gives the list {3,4,5} and the parameters (3,5).
        Dim lObd As Integer = lzoznObd.Count
        Dim lParamPreUow = New ParametreObdobiaPreUow(lzoznObd(0), lzoznObd(lObd - 1))
        DirectCast(Uow, UnitOfWorkSun).ParamObjekt = lParamPreUow

        lObdobie = lParamPreUow.dajRozsahObdobi

        Select Case oTlacakTree.ParentIndex
            Case eReportPreview.RPT_PU_HlavnaKnihaPohyby

                TypCollection = GetType(tTlacakPohybyNaUcte)
                Dim lVypocetHlavnaKniha As New VypocetTlacakHlavnaKniha(Uow)

                ' XPQuery is deferred, so the Where clauses below compose into one query that is
                ' enumerated only inside the calculation.
                Dim lDenniky = From sal In New XPQuery(Of tDennik)(Uow) Select sal
                Dim ldatObd As String = DajDatumoveObdobiePreHlavicku(lParamPreUow.ObdobieOd, lParamPreUow.ObdobieDo)

                ' A single period matches ObdobieMesiac. In a calendar year an interval compares
                ' the month of Datum, and in a non-calendar year it compares ObdobieMesiac between
                ' the first and last period. The Vsetky case adds no filter.
                Select Case UPanelVyberObdobia1.GetSposobVyberuObdobia
                    Case uPanelObdobiaPreDennik.eSposobVyberuObdobia.Aktualne, uPanelObdobiaPreDennik.eSposobVyberuObdobia.Vybrane
                        lDenniky = From x In lDenniky Where x.ObdobieMesiac = UPanelVyberObdobia1.VybraneObdobie

                    Case uPanelObdobiaPreDennik.eSposobVyberuObdobia.Interval
                        If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                            lDenniky = From x In lDenniky Where x.Datum.Month >= UPanelVyberObdobia1.VybranyIntervalOd AndAlso _
                                                             x.Datum.Month <= UPanelVyberObdobia1.VybranyIntervalDo
                        Else
                            lDenniky = From x In lDenniky Where x.ObdobieMesiac >= lzoznObd(0) AndAlso _
                                                             x.ObdobieMesiac <= lzoznObd(lzoznObd.Count - 1)
                        End If
                End Select

                lVypocetHlavnaKniha.VypocetPohybyNaUcte(lDenniky, lzoznObd, lucty, lhoSt, lObdobie, CBool(BCheckEditOrgVPoznamke.EditValue), CBool(BCheckEditPoHS.EditValue),
                                                       ldatObd)

                ' If grouping by HS was requested and produced no rows, the calculation is
                ' repeated without HS grouping, so the report is not left empty only because of
                ' that option.
                If lVypocetHlavnaKniha.prehladDokladovCollection IsNot Nothing And lVypocetHlavnaKniha.prehladDokladovCollection.Count = 0 _
                                                       And BCheckEditPoHS.EditValue Then
                    lVypocetHlavnaKniha.prehladDokladovCollection = Nothing
                    lVypocetHlavnaKniha.VypocetPohybyNaUcte(lDenniky, lzoznObd, lucty, lhoSt, lObdobie, CBool(BCheckEditOrgVPoznamke.EditValue), False,
                                                            ldatObd)
                End If

                MyBase.MainCollection = lVypocetHlavnaKniha.prehladDokladovCollection

            Case eReportPreview.RPT_PU_HlavnaKnihaKartaAnalytickyUcet

                TypCollection = GetType(tTlacakPohybyNaUcte)
                Dim lVypocetHlavnaKniha As New VypocetTlacakHlavnaKniha(Uow)

                Dim lDenniky = From sal In New XPQuery(Of tDennik)(Uow) Select sal

                Dim lintObdobieDo As Integer
                ' Sets the card's end period. For example, radio index 0 with lookup value 4 gives
                ' 4. Any other index gives AppRok.PocetObdobi, which is the whole year.
                lintObdobieDo = If(BRadioGroupObdobieAU.SelectedIndex = 0, CInt(BLookUpEdit1.EditValue), DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.PocetObdobi)

                If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' The card always starts at period 1, so its totals accumulate from the start
                    ' of the year up to the chosen end period.
                    lDenniky = From x In lDenniky Where x.Datum.Month >= 1 AndAlso _
                                                        x.Datum.Month <= lintObdobieDo
                Else
                    lDenniky = From x In lDenniky Where x.ObdobieMesiac >= 1 AndAlso _
                                                     x.ObdobieMesiac <= lintObdobieDo
                End If
                Dim lzadanyDo As String
                ' The text for the end period is the bare number, such as "4", when one period is
                ' chosen; otherwise it is the range text for 1..end.
                lzadanyDo = If(BRadioGroupObdobieAU.SelectedIndex = 0, CStr(lintObdobieDo), CStr(New ParametreObdobiaPreUow(1, lintObdobieDo).dajRozsahObdobi))
                Dim ldatObd As String = DajDatumoveObdobiePreHlavicku(1, lintObdobieDo)

                ' The lObdobie passed here is the range taken from the period panel earlier in
                ' this method, not the card's 1..end range.
                maHS = lVypocetHlavnaKniha.VypocetKartaAnalytickyUcet(lDenniky, lhoSt, lObdobie, CBool(BCheckEditOrgVPoznamke.EditValue), CBool(BCheckEditPoHS.EditValue),
                                           BComboBoxEditUcet.SelectedItem, lzadanyDo, ldatObd)
                MyBase.MainCollection = lVypocetHlavnaKniha.prehladDokladovCollection

        End Select

        Return lRet
    End Function

    ''' <summary>
    ''' Returns a date range only for the ucto application with a shifted year that is not calendar;
    ''' in every other case it returns an empty string. The dates are the start of obdobieOd and the
    ''' end of obdobieDo, formatted d.M.yyyy, with " – " before each.
    ''' </summary>
    Private Function DajDatumoveObdobiePreHlavicku(obdobieOd As Integer, obdobieDo As Integer) As String
        Dim lAr As AppRok = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok
        If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.ucto AndAlso DirectCast(Uow, UnitOfWorkSun).AplikaciaData.SpolocneAppData.PosunutyRok _
                                                    AndAlso Not lAr.JeKalendarny Then
            Dim ldatOd = lAr.ZaciatokObdobia(obdobieOd)
            Dim ldatDo = lAr.KoniecObdobia(obdobieDo)
            Dim lRet = $" – {ldatOd:d.M.yyyy} – {ldatDo:d.M.yyyy}"
            Return lRet
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Turns the panel selection into the list of period numbers. Aktualne and Vybrane each give
    ''' one period. Vsetky gives 1..12 in a calendar year or 1..PocetObdobi otherwise. Interval
    ''' gives Od..Do inclusive, the same in both kinds of year, and adds nothing when Od is greater
    ''' than Do. Any other mode falls back to the single selected period.
    ''' </summary>
    Private Function DajZoznamObdobi() As List(Of Integer)
        Dim lRet As New List(Of Integer)

        Select Case UPanelVyberObdobia1.GetSposobVyberuObdobia
            Case uPanelObdobiaPreDennik.eSposobVyberuObdobia.Aktualne, uPanelObdobiaPreDennik.eSposobVyberuObdobia.Vybrane
                lRet.Add(UPanelVyberObdobia1.VybraneObdobie)
            Case uPanelObdobiaPreDennik.eSposobVyberuObdobia.Vsetky
                If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                    For jj As Integer = 1 To 12
                        lRet.Add(jj)
                    Next
                Else
                    Dim lpocObd As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.PocetObdobi
                    For jj As Integer = 1 To lpocObd
                        lRet.Add(jj)
                    Next
                End If

            Case uPanelObdobiaPreDennik.eSposobVyberuObdobia.Interval
                If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Dim lObdOd As Integer = UPanelVyberObdobia1.VybranyIntervalOd
                    Dim lObdDo As Integer = UPanelVyberObdobia1.VybranyIntervalDo

                    For jj As Integer = lObdOd To lObdDo
                        lRet.Add(jj)
                    Next
                Else
                    Dim lObdOd As Integer = UPanelVyberObdobia1.VybranyIntervalOd
                    Dim lObdDo As Integer = UPanelVyberObdobia1.VybranyIntervalDo

                    For jj As Integer = lObdOd To lObdDo
                        lRet.Add(jj)
                    Next
                End If
            Case Else
                lRet.Add(UPanelVyberObdobia1.VybraneObdobie)
        End Select

        Return lRet
    End Function

    ''' <summary>
    ''' A plain holder that pairs an account code with its name.
    ''' </summary>
    Public Class UcetPreTlac
        Public Property Ucet As String
        Public Property Nazov As String
    End Class

    ''' <summary>
    ''' Fills both pickers and then shows the controls for the current report, using
    ''' oTlacakTree.Index to tell the two reports apart.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        NastavUctyPreVyber()
        NastavVlastnostiEditUcty()
        NastavHSPreVyber()
        NastavVlastnostiEditHS()


        If oTlacakTree.Index = eReportPreview.RPT_PU_HlavnaKnihaPohyby Then
            BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlGroupObdobieAK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutUcty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutHospodarskeStrediska.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemPoHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Else
            BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlGroupObdobieAK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutUcty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemPoHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' If the radio has no selection yet, it defaults to index 1, which makes the card run
            ' to the end of the year.
            If BRadioGroupObdobieAU.SelectedIndex = -1 Then BRadioGroupObdobieAU.SelectedIndex = 1

            Dim lZoznObd As New List(Of Integer)
            If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                For jj As Integer = 1 To 12
                    lZoznObd.Add(jj)
                Next
            Else
                Dim lpocObd As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.PocetObdobi
                For jj As Integer = 1 To lpocObd
                    lZoznObd.Add(jj)
                Next
            End If

            ' Keeps the previously chosen end period across reloads of the data source. Only when
            ' there was none does it fall back to the application's current Obdobie.
            Dim lOBdoldHodn = BLookUpEdit1.EditValue
            BLookUpEdit1.Properties.DataSource = lZoznObd
            BLookUpEdit1.EditValue = If(lOBdoldHodn, DirectCast(ParentForm, bXtraForm).AplikaciaWin.ROT.Obdobie)

        End If
        ' HS controls are shown only if some tHlavnaKniha row has an HS. This runs after the
        ' per-report branch and overrides its setting for BLayoutControlItemPoHS. When no row has
        ' an HS, the checkbox is forced to False so neither calculation nor layout choice uses HS.
        Dim lmaHS As Boolean = True
        lmaHS = (From h In New XPQuery(Of tHlavnaKniha)(Uow) Where h.HS IsNot Nothing).Any
        If lmaHS Then
            LayoutHospodarskeStrediska.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemPoHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutHospodarskeStrediska.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemPoHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BCheckEditPoHS.EditValue = False
        End If
    End Sub

    Private Sub NastavVlastnostiEditUcty()
        EditUcty.Properties.NullValuePrompt = "Všetky účty"
    End Sub

    Private Sub NastavVlastnostiEditHS()
        ' A count of one means only the "Bez hospodárskeho strediska" entry from NastavHSPreVyber
        ' exists, so there are no tHS rows and the prompt says so.
        If EditHospodarskeStrediska.Properties.GetItems().Count = 1 Then
            EditHospodarskeStrediska.Properties.NullValuePrompt = "Bez hospodárskeho strediska"
        Else
            EditHospodarskeStrediska.Properties.NullValuePrompt = "Všetky hospodárske strediská"
        End If
    End Sub

    ''' <summary>
    ''' Creates a new unit of work and lists each account used in tHlavnaKniha once, ordered by
    ''' code.
    ''' </summary>
    Private Sub NastavUctyPreVyber()
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Dim lu = New XPQuery(Of tHlavnaKniha)(Uow)

        Dim lzoznUctov = (From hk In lu Where hk.Ucet IsNot Nothing Group By UcetHK = hk.Ucet Into gr = Group Select Ucet = UcetHK.Ucet, Nazov = UcetHK.Nazov Distinct).ToList.OrderBy(Function(f) f.Ucet)


        For Each lUcet In lzoznUctov
            ' The "code | name" format is what DajOznaceneHodnoty parses back, by taking the part
            ' before the first '|'.
            Me.EditUcty.Properties.Items.Add(lUcet.Ucet & " | " & lUcet.Nazov)
            Me.BComboBoxEditUcet.Properties.Items.Add(lUcet.Ucet & " | " & lUcet.Nazov)
        Next
    End Sub

    ''' <summary>
    ''' Replaces Uow again. Because this runs after NastavUctyPreVyber, the later queries in
    ''' PoShowGroup and PripravMainKolekciu use this unit of work.
    ''' </summary>
    Private Sub NastavHSPreVyber()
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Dim lu = New XPQuery(Of tHS)(Uow)
        Dim lzoznHS = (From hs In lu Select Cislo = hs.Cislo, Nazov = hs.Nazov).Distinct.ToList()

        ' The fixed "Bez hospodárskeho strediska" entry is added first and is passed on unchanged
        ' by DajOznaceneHodnoty.
        Me.EditHospodarskeStrediska.Properties.Items.Add("Bez hospodárskeho strediska")

        For Each l In lzoznHS
            Me.EditHospodarskeStrediska.Properties.Items.Add(l.Cislo & " | " & l.Nazov)
        Next
    End Sub

    ''' <summary>
    ''' Returns the codes selected in a checked combo. With nothing checked it returns every item,
    ''' and with some checked it returns only those. The text before the first '|' is trimmed, so
    ''' "311 | Name" gives "311". The "Bez hospodárskeho strediska" entry is returned whole.
    ''' </summary>
    Private Function DajOznaceneHodnoty(pEditUcty As bCheckedComboBoxEdit) As List(Of String)
        Dim lRet As New List(Of String)

        If pEditUcty.Properties.GetItems().GetCheckedValues().Count = 0 Then
            For Each lvalue In pEditUcty.Properties.Items
                If CStr(lvalue.value) = "Bez hospodárskeho strediska" Then
                    lRet.Add(lvalue.value)
                Else
                    lRet.Add(lvalue.value.Split("|"c)(0).ToString().Trim())
                End If
            Next
        Else
            For Each lvalue In pEditUcty.Properties.Items.GetCheckedValues
                Dim lValStr As String = CStr(lvalue)
                If lValStr = "Bez hospodárskeho strediska" Then
                    lRet.Add(lValStr)
                Else
                    lRet.Add(Trim(lValStr.Split("|"c)(0)))
                End If
            Next
        End If

        Return lRet
    End Function

End Class
End Namespace
