' Prints the movements of a cash journal. After the group is shown, the form sets the date range
' to the current month, binds the cash register lookup and preselects the register chosen in the
' panel passed in the parameters. Printing goes through Tlac, which, once the base check passes,
' builds the main collection of cash document items from the form's filters and then prepares the
' report. One radio group switches between filtering by date range and filtering by document
' number. That choice drives both the query criteria and the report heading built in
' PripravParametreReportu. The unit of work created in the constructor is shared by the lookup,
' the agenda lookup and the printed collection.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakJuPohybyPenaznyDennik

    ''' <summary>
    ''' Panel taken from the print parameters. When it is Nothing, no cash register is preselected
    ''' in PoShowGroup.
    ''' </summary>
    Private panelPokladne As uPanelGridPenaznyDennikDoklad

    Public Sub New()
        ' Toto volanie je vyzadováné Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    ''' <param name="lParamParEcoSun"></param>
    ''' <param name="lstruTlacakTree"></param>
    ''' <param name="lAplikaciaWinEcoSun"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        ' Toto volanie je vyzadováné Windows Form Designerom.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' The lookup view, the object found by Oid in PoShowGroup and the printed collection all
        ' use this one unit of work, so the selected object belongs to the same session the
        ' criteria run against.
        Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)

        ' CType throws if Panel holds an object of another type. A Nothing panel stays Nothing.
        Me.panelPokladne = CType(lParamParEcoSun.Panel, uPanelGridPenaznyDennikDoklad)

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().
    End Sub

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()

        'nastav default hodnoty
        BDateEditOd.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
        ' The last day comes from DaysInMonth, so for a 30-day month the range ends on day 30 and
        ' for a 31-day month on day 31.
        BDateEditDo.EditValue = New Date(Date.Now.Year, Date.Now.Month, Date.DaysInMonth(Date.Now.Year, Date.Now.Month))

        'Pokladne
        Dim pviewPenaznyDennik = DataSpolFun.GetView(Of tPokladna)(Uow)
        SpolFun.BindXpoLookupView(BLookUpEditPokladna, "Cislo", pviewPenaznyDennik, Nothing, New String() {"Cislo", "Nazov", "$CisloNazov"})
        ' The panel's toolbar combo holds a KeyValuePair. Its Key is cast to Guid and used as the
        ' Oid of the journal agenda that becomes the lookup's selected object.
        If Me.panelPokladne IsNot Nothing Then BLookUpEditPokladna.EditValueObject = Uow.FindObjectByOid(Of tAgendaPenaznyDennik)(CType(CType(Me.panelPokladne.BarEditItemVyberPokladne.EditValue, KeyValuePair(Of Object, ToolbarComboItem)).Key, Guid), False)

        ' Applies the visibility that matches the radio group's current index before the values
        ' are loaded.
        NastavOdDoContentVisible()
        Me.HodnotyNacitajVsetky()

    End Sub

#Region "Funs"

    Private Sub NastavOdDoContentVisible()
        ' Index 0 means a date range. Any other index means a range of document numbers, so
        ' exactly one of the two pairs of editors is shown.
        Dim obdobie = (BRadioGroupOdDo.SelectedIndex = 0)

        Call {BLayoutControlOd, BLayoutControlDo}.SetContentVisible(obdobie)

        Call {BLayoutControlItemOdCislaDokladu, BLayoutControlItemDoCislaDokladu}.SetContentVisible(Not obdobie)
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Keeps editor visibility in step whenever the user switches between date and document number
    ''' filtering.
    ''' </summary>
    Private Sub OnRadioGroupOdDoSelectedIndexChanged(
        sender As Object,
        e As EventArgs
    ) Handles BRadioGroupOdDo.SelectedIndexChanged

        Me.NastavOdDoContentVisible()
    End Sub

#End Region

#Region "Tlac"

    ''' <summary>
    ''' Hlavna funkcia protlaci objektu na formulari
    ''' </summary>
    ''' <history>
    ''' </history>
    Public Overrides Function Tlac(TypTlace As eGroupNastavenieTlace,
                                   TypDokumentuTlace As eTypTlace) As Boolean

        ' The report is prepared only when both the base check and the collection succeed. For
        ' example, when no agenda is selected, PripravMainKolekciu returns False and so does this
        ' method.
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then

            If PripravMainKolekciu(TypTlace) Then
                PripravReport("RPT_JU_PokladnaPoUctoch", oTlacakTree.NodeNazov)

                Return True
            End If
        End If

        Return False
    End Function

#End Region

#Region "Pridaj vlastny report"

    ''' <summary>
    ''' Logika pre zobrazenie volby Pridaj vlastny report v TlacakBox
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Public Overrides Sub ChcemPridatVlastne()

        ' Only a node in the MaVlastne state is handled. Of all the branches, only PD registers a
        ' custom report, under the same report name that Tlac prepares.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case ETrieda.UT_JEDNOTLIVE.RD
                    ' Nie su podrozdelene


                Case ETrieda.UT_JEDNOTLIVE.PU
                    ' Nie su podrozdelene


                Case ETrieda.UT_JEDNOTLIVE.IM
                    ' Nie su podrozdelene


                Case ETrieda.UT_JEDNOTLIVE.UZ
                    ' Nie su podrozdelene

                Case ETrieda.UT_JEDNOTLIVE.PS
                    ' Nie su podrozdelene

                Case ETrieda.UT_JEDNOTLIVE.ZO
                    ' Nie su podrozdelene

                Case ETrieda.UT_JEDNOTLIVE.PD
                    ' pokladňa po účtoch
                    MyBase.PridajVlastne(oTlacakTree, "RPT_JU_PokladnaPoUctoch")

                Case ETrieda.UT_JEDNOTLIVE.VS 'VS - vychodiskove

            End Select
        End If
    End Sub

#End Region

#Region "Uloženie objektov"

    Private Function VybranyTypDokladu() As ePoklPohyb
        ' The radio group's EditValue is converted implicitly to ePoklPohyb. ePoklPohyb.Nič later
        ' means no filter on the document type.
        Return BRadioGroupTypDokumentu.EditValue
    End Function

    Private Function TextVybranyTypDokladu() As String
        ' The visible description of the selected item is passed to the report as Filter1.
        Return BRadioGroupTypDokumentu.Properties.Items(BRadioGroupTypDokumentu.SelectedIndex).Description
    End Function

    Private Function JeVybraneDatumObdobie() As Boolean
        Return (BRadioGroupOdDo.SelectedIndex = 0)
    End Function

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace,
                                                 lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        'nastav hlavny text
        Dim NadpisHlavny As String = "Prehľad pohybov v pokladničnom denníku"

        ' Example of the date suffix: both dates give " from - to", only the start gives " od
        ' from", only the end gives " do to", and no dates leave the heading unchanged.
        If JeVybraneDatumObdobie() Then
            Dim dateOd = BDateEditOd.EditValue
            Dim dateDo = BDateEditDo.EditValue

            If dateOd IsNot Nothing And dateDo IsNot Nothing Then
                NadpisHlavny &= String.Format(" {0:d} - {1:d}", dateOd, dateDo)

            ElseIf dateOd IsNot Nothing Then
                NadpisHlavny &= String.Format(" od {0:d}", dateOd)

            ElseIf dateDo IsNot Nothing Then
                NadpisHlavny &= String.Format(" do {0:d}", dateDo)

            End If
        Else
            ' A value of 0 counts as not filled. Example: from 0 and to 150 add " do 150" to the
            ' heading.
            Dim cisloOd = Convert.ToInt64(BCalcEditOdCislaDokladu.Value)
            Dim cisloDo = Convert.ToInt64(BCalcEditDoCislaDokladu.Value)

            If cisloOd > 0 And cisloDo > 0 Then
                NadpisHlavny &= String.Format(" {0} - {1}", cisloOd, cisloDo)

            ElseIf cisloOd > 0 Then
                NadpisHlavny &= String.Format(" od {0}", cisloOd)

            ElseIf cisloDo > 0 Then
                NadpisHlavny &= String.Format(" do {0}", cisloDo)

            End If
        End If

        ' The heading and the document type text go into the report parameters read by the report.
        With oMemoryParametreRpt.otPrametreRPT
            .NadpisHlavny = NadpisHlavny

            'typ dokladu
            .Filter1 = TextVybranyTypDokladu()

        End With
    End Sub

    ''' <summary>
    ''' Pripravime hodnoty pre hlavnu kolekciu
    ''' </summary>
    ''' <param name="odkial"></param>
    ''' <returns>vola sa priamo po kliku na tlac.. </returns>
    ''' <history>
    ''' </history>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

        'definovanie typu kolekcie
        TypCollection = GetType(tPokladnicnyDokladPol)

        '---------------------------------------------------------
        'najdeme kriteria pre hlavnu kolekciu

        Dim criteria As New List(Of CriteriaOperator)

        ' Each expression carries one ? placeholder bound to the given value. All collected
        ' criteria are joined with And at the end.
        Dim AddCriteria As Action(Of String, Object) =
            Sub(criteriaVyraz, hodnota)
                'do zoznamu criterii
                criteria.Add(CriteriaOperator.Parse(criteriaVyraz, hodnota))
            End Sub

        ' Builds an In criterion when several accounts are checked.
        Dim AddInCriteria =
            Sub(menoPolozky As String, hodnoty As IEnumerable)
                Dim InCriteria As New InOperator(menoPolozky, hodnoty)
                criteria.Add(InCriteria)
            End Sub

        '**************************
        'agenda
        '**************************
        If BLookUpEditPokladna.EditValueObject IsNot Nothing Then
            ' An agenda is required. Without one, the user is told and no collection is built.
            Dim AgendaOid = CType(BLookUpEditPokladna.EditValueObject, tAgendaPenaznyDennik).Oid
            AddCriteria("PenaznyDennikDoklad.AgendaDennik.Oid = ?", AgendaOid)

        Else
            fw.Win.Info.Oznam("Nie je vybratá žiadna agenda.")
            Return False

        End If

        '**************************
        'ucet
        '**************************
        Dim Ucty = BCheckedComboBoxEditUcet.GetCheckedValues(True, False, False)

        ' With no checked values there is no account filter. Several values use In; a single one
        ' uses equality.
        If Ucty IsNot Nothing Then
            If Ucty.Count > 1 Then
                AddInCriteria("Ucet.Oid", Ucty)

            Else
                AddCriteria("Ucet.Oid = ?", Ucty(0))

            End If
        End If

        '**************************
        'datumove obdobie
        '**************************
        Dim jeDatumObdobie = JeVybraneDatumObdobie()

        ' Before any date criteria are added, every filled date must belong to the application's
        ' year. Otherwise the user is warned and printing stops.
        If jeDatumObdobie Then
            '=================
            'datumove obdobie
            '=================

            If Function()
                   'V kalendarnom roku sa datumova rada vyberá *iba* v rámci kalendarneho roka. 
                   'V hospodarskom roku sa datumova rada vyberá z rozsahu ktory poskytne hospodarsky rok
                   If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                       'Kalendarny rok
                       Dim year = CType(Uow.AplikaciaData.ROT.AppRok.Rok, Integer)

                       ' For a calendar year, each filled date's Year must equal the application
                       ' year. Empty editors are skipped, so two empty editors pass. A start date
                       ' in the previous year fails the check.
                       Return {BDateEditOd.EditValue, BDateEditDo.EditValue}.
                           Where(Function(hodnota) hodnota IsNot Nothing).
                           Cast(Of Date).
                           All(Function(datum)
                                   Return datum.Year = year
                               End Function)
                   Else
                       '=================
                       'Hospodarsky rok
                       '=================
                       'Datumove obdobie moze byt v rozdielnom roku ako je aktualny
                       Return {BDateEditOd.EditValue, BDateEditDo.EditValue}.
                           Where(Function(hodnota) hodnota IsNot Nothing).
                           Cast(Of Date).
                           All(Function(datum)
                                   ' For a fiscal year, each filled date must fall within the
                                   ' year's range as reported by ObsahujeDatum, so it may lie in a
                                   ' different calendar year.
                                   Return Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(datum)
                               End Function)
                   End If
               End Function() = False Then

                ' The message depends on the year type. For a fiscal year it names the fiscal
                ' year.
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    fw.Win.Info.Oznam("Vybrané dátumové obdobie nie je z aktuálneho roku.")

                Else
                    fw.Win.Info.Oznam($"Vybrané dátumové obdobie nepatrí do účtovného roka {Uow.AplikaciaData.ROT.AppRok.Rok}.")

                End If

                Return False

            End If

            'len vyplnene datumy
            Dim AddCriteriaAkJeHodnota As Action(Of String, Object) =
            Sub(criteriaVyraz, hodnota)
                ' An empty date editor leaves that side of the range open.
                If hodnota IsNot Nothing Then
                    AddCriteria(criteriaVyraz, hodnota)
                End If
            End Sub

            AddCriteriaAkJeHodnota("Datum >= ?", BDateEditOd.EditValue)
            AddCriteriaAkJeHodnota("Datum <= ?", BDateEditDo.EditValue)

        Else
            '=================
            'cislo dokladu
            '=================

            'mame obdobie od-do
            Dim AddCriteriaFromCalcEdit As Action(Of String, bCalcEdit) =
            Sub(criteriaVyraz, editControl)
                ' Values of 0 or below add no criterion, so that side of the number range stays
                ' open.
                Dim hodnota = Convert.ToInt64(editControl.Value)

                If hodnota > 0 Then
                    AddCriteria(criteriaVyraz, hodnota)
                End If
            End Sub

            AddCriteriaFromCalcEdit("CisloDokladu >= ?", BCalcEditOdCislaDokladu)
            AddCriteriaFromCalcEdit("CisloDokladu <= ?", BCalcEditDoCislaDokladu)

        End If

        '*************************************
        'Typ dokladu PRIJMOVE / VYDAVKOVE
        '*************************************
        Dim typDokladu = VybranyTypDokladu()

        ' Nič adds no document type filter. Any other value is compared as its integer with
        ' PokladnaDoklad.PV.
        If Not typDokladu = ePoklPohyb.Nič Then
            AddCriteria("PokladnaDoklad.PV = ?", CInt(typDokladu))
        End If

        'dame dokopy celu podmienku, co budeme hladat
        Dim criterium = CriteriaOperator.And(criteria)

        'samotna kolekcia
        '-------------------------------------
        Me.MainCollection = New XPCollectionSunDisplay(Uow, GetType(tPokladnicnyDokladPol), criterium)
        '-------------------------------------

        Return True

    End Function

#End Region

End Class
End Namespace
