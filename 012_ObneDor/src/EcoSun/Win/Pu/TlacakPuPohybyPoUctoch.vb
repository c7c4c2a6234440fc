' Prints a report of cash-desk document line items filtered by cash desk, accounts, a date or
' document-number range and movement type. PoShowGroup fills the defaults and shows only the range
' inputs picked in the Od/Do radio group. Tlac runs the base check, then PripravMainKolekciu, then
' PripravReport, and stops at the first step that returns False. PripravMainKolekciu joins all
' filters into one AND criterion over tPokladnicnyDokladPol, and PripravParametreReportu builds
' the report heading from the same radio choices. Only the parameterized constructor sets Uow and
' the cash-desk panel that the later steps read.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPuPohybyPoUctoch

#Region "Konstruktory, deklaracie"
    Public Sub New()
        'Volanie návrhára
        InitializeComponent()

    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        'Volanie návrhára
        InitializeComponent()

        ' The unit of work feeds the cash-desk lookup, the account combo and the main collection,
        ' so it must exist before PoShowGroup runs.
        Me.Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)

        ' The panel may be Nothing, so PoShowGroup checks it before taking the cash desk from it.
        panelPokladne = lParamParEcoSun.Panel

    End Sub

#End Region

#Region "Predefinovane vlastnosti a metody zdedene z EcoSun-tlacaka"
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' The default period is the whole current month, for example day 1 to day 29 for February
        ' in a leap year, because DaysInMonth gives the last day.
        BDateEditOd.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, 1)
        BDateEditDo.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, Date.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month))

        Dim lVyberPokladna = DataSpolFun.GetView(Of tPokladna)(Uow, Nothing, Nothing)
        SpolFun.BindXpoLookupView(BLookUpEditPokladna, "Cislo", lVyberPokladna, Nothing, New String() {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0, -1, "EditValueObject")

        'Úcty
        Me.BCheckedComboBoxEditUcet.NastavUnikatneUctyPokladna(Me.Uow)

        'prevzatie z panela
        If panelPokladne IsNot Nothing Then
            ' Assumes the panel's toolbar combo holds a KeyValuePair whose Key is the cash desk
            ' Oid. That Oid is looked up in this form's own unit of work, so the selected object
            ' belongs to Uow.
            Me.BLookUpEditPokladna.EditValueObject = Me.Uow.FindObjectByOid(Of tPokladna)(CType(panelPokladne.BarEditItemVyberPokladne.EditValue, KeyValuePair(Of Object, ToolbarComboItem)).Key, False)
        End If

        ' Sets the range inputs' visibility from the radio group's starting state before the user
        ' changes anything.
        NastavOdDoContentVisible()

        HodnotyNacitajVsetky()

    End Sub

    Private Sub NastavOdDoContentVisible()

        ' Index 0 means a date period and any other index means a document-number range. The two
        ' calls use opposite flags, so only one pair of inputs shows at a time.
        Dim lJeVybraneObdobie As Boolean = Me.BRadioGroupOdDo.SelectedIndex = 0
        ExtensionsControl.SetContentVisible(New DevExpress.XtraLayout.LayoutControlItem() {Me.BLayoutControlOd, Me.BLayoutControlDo}, lJeVybraneObdobie)

        ExtensionsControl.SetContentVisible(New DevExpress.XtraLayout.LayoutControlItem() {Me.BLayoutControlItemOdCislaDokladu, Me.BLayoutControlItemDoCislaDokladu}, Not lJeVybraneObdobie)

    End Sub
    Private Sub OnRadioGroupOdDoSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BRadioGroupOdDo.SelectedIndexChanged
        NastavOdDoContentVisible()
    End Sub

    Public Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As eTypTlace) As Boolean

        ' The report is prepared only if the base accepts the print and the filter collection was
        ' built; a False from either leaves the method returning False.
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If Me.PripravMainKolekciu(TypTlace) Then
                PripravReport("RPT_PU_PokladnaPoUctoch", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Return True
            End If
        End If

        Return False

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then

            Select Case oTlacakTree.ParentIndex

                ' Only parent index 112 registers this report as a custom entry; other parents add
                ' nothing.
                Case 112

                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_PokladnaPoUctoch")

            End Select

        End If

    End Sub


#End Region

#Region "Pomocne"

    ''' <summary>
    ''' Holds the cash-desk panel passed in the parameters; it stays Nothing when the form is built
    ''' without it.
    ''' </summary>
    Dim panelPokladne As uPanelGridPokladnicnyDoklad

    Private Function VybranyTypDokladu() As ePoklPohyb
        ' The radio items' values must be integers that map onto ePoklPohyb.
        Return CInt(Me.BRadioGroupTypDokumentu.EditValue)
    End Function

    Private Function TextVybranyTypDokladu() As String

        ' The selected item's description is the text printed as the report's Filter1.
        Return Me.BRadioGroupTypDokumentu.Properties.Items.Item(Me.BRadioGroupTypDokumentu.SelectedIndex).Description

    End Function

    Private Function JeVybraneDatumObdobie() As Boolean
        Return Me.BRadioGroupOdDo.SelectedIndex = 0
    End Function

#End Region

#Region "Parametre"

    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)

        MyBase.PripravParametreReportu(odkial, lcotlacim)

        Dim lHlavicka As String = "Prehľad pohybov v pokladni po účtoch"

        ' Follows the same radio choice as PripravMainKolekciu, so the heading describes the range
        ' that was actually filtered.
        If JeVybraneDatumObdobie() Then
            Dim lValueOd = Me.BDateEditOd.EditValue
            Dim lValueDo = Me.BDateEditDo.EditValue

            ' Both dates give " from - to" and one date gives " od" or " do". With no dates the
            ' heading stays unchanged.
            If lValueOd IsNot Nothing And lValueDo IsNot Nothing Then
                lHlavicka &= String.Format(" {0:d} - {1:d}", lValueOd, lValueDo)
            ElseIf lValueOd IsNot Nothing Then
                lHlavicka &= String.Format(" od {0:d}", lValueOd)
            ElseIf lValueDo IsNot Nothing Then
                lHlavicka &= String.Format(" do {0:d}", lValueDo)
            End If

        Else
            ' Zero or less counts as no bound. For example, Od 100 with Do 0 appends " od 100".
            Dim lValueOd As Int64 = Convert.ToInt64(Me.BCalcEditOdCislaDokladu.Value)
            Dim lValueDo As Int64 = Convert.ToInt64(Me.BCalcEditDoCislaDokladu.Value)

            If lValueOd > 0 And lValueDo > 0 Then
                lHlavicka &= String.Format(" {0} - {1}", lValueOd, lValueDo)
            ElseIf lValueOd > 0 Then
                lHlavicka &= String.Format(" od {0}", lValueOd)
            ElseIf lValueDo > 0 Then
                lHlavicka &= String.Format(" do {0}", lValueDo)
            End If
        End If


        With Me.oMemoryParametreRpt.otPrametreRPT
            .NadpisHlavny = lHlavicka
            .Filter1 = TextVybranyTypDokladu()
        End With

    End Sub

#End Region

#Region " CRITERIA "

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Me.TypCollection = GetType(tPokladnicnyDokladPol)

        Dim lListCriteria As New List(Of CriteriaOperator)

        'PRIDAVANIE CRITERIA
        Dim lPridajWhere = Sub(criteriaVyraz As String, hodnota As Object)
                               ' Each ? in the expression is bound to the single value passed, and
                               ' every criterion goes into the shared list that is joined at the
                               ' end.
                               lListCriteria.Add(CriteriaOperator.Parse(criteriaVyraz, hodnota))
                           End Sub

        Dim lPridajIn = Sub(menoPolozky As String, hodnoty As IEnumerable)
                            ' Used when several accounts are checked, so one IN replaces a chain
                            ' of OR comparisons.
                            Dim lInOperator = New InOperator(menoPolozky, hodnoty)
                            lListCriteria.Add(lInOperator)
                        End Sub

        '--- Pokladna
        If Me.BLookUpEditPokladna.EditValueObject IsNot Nothing Then
            Dim lPokladnaOid = DirectCast(Me.BLookUpEditPokladna.EditValueObject, tPokladna).Oid
            lPridajWhere.Invoke("PokladnaDoklad.Pokladna.Oid = ?", lPokladnaOid)
        Else
            ' Without a cash desk the report would span every desk, so it stops here and no
            ' collection is built.
            Info.Oznam("Nie je vybratá žiadna z pokladní.")
            Return False
        End If

        '--- Zaradene
        lPridajWhere.Invoke("PokladnaDoklad.Zaradeny = ?", True)

        '--- Ucty
        Dim lUctyOids = Me.BCheckedComboBoxEditUcet.GetCheckedValues(True, False, False)
        ' Nothing means no account filter. More than one value uses IN, and otherwise the first
        ' value is compared for equality.
        If lUctyOids IsNot Nothing Then
            If lUctyOids.Count > 1 Then
                lPridajIn.Invoke("Ucet.Oid", lUctyOids)
            Else
                lPridajWhere.Invoke("Ucet.Oid = ?", lUctyOids(0))
            End If
        End If

        '--- Obdobie, DatumOd, DatumDo
        Dim lJeVybraneObdobie = JeVybraneDatumObdobie()

        If lJeVybraneObdobie Then
            'DatumOd, DatumDo
            'Kontrola roka pre DatumOd, DatumDo
            Dim lRokKontrola As Func(Of Boolean)
            ' A calendar year compares only the Year of each date. Other years ask the application
            ' year whether it contains the date.
            If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                lRokKontrola = Function()
                                   Dim lRokAktualny = CInt(Me.Uow.AplikaciaData.ROT.AppRok.Rok)
                                   ' Empty date editors are skipped. If both are empty, All on the
                                   ' empty sequence returns True and the check passes.
                                   Return {Me.BDateEditOd.EditValue, Me.BDateEditDo.EditValue}.Where(Function(hodnota) hodnota IsNot Nothing).Cast(Of Date).All(Function(datum) datum.Year = lRokAktualny)
                               End Function
            Else
                lRokKontrola = Function()
                                   Return {Me.BDateEditOd.EditValue, Me.BDateEditDo.EditValue}.Where(Function(hodnota) hodnota IsNot Nothing).Cast(Of Date).All(Function(datum) Me.Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(datum))
                               End Function
            End If

            If Not lRokKontrola() Then
                If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Info.Oznam("Vybrané dátumové obdobie nie je z aktuálneho roku.")
                Else
                    Info.Oznam(String.Format("Vybrané dátumové obdobie nepatrí do účtovného roka {0}.", Me.Uow.AplikaciaData.ROT.AppRok.Rok))
                End If
                Return False
            End If

            ' A missing date adds no bound, so the range can be open on either side.
            Dim lPridajWhereHodnota = Sub(criteriaVyraz As String, hodnota As Object)
                                          If hodnota IsNot Nothing Then
                                              lPridajWhere.Invoke(criteriaVyraz, hodnota)
                                          End If
                                      End Sub

            lPridajWhereHodnota.Invoke("Datum >= ?", Me.BDateEditOd.EditValue)
            lPridajWhereHodnota.Invoke("Datum <= ?", Me.BDateEditDo.EditValue)
        Else
            'CisloDokladuOd, CisloDokladuDo

            Dim lPridajWhereHodnota = Sub(criteriaVyraz As String, editControl As bCalcEdit)
                                          ' Like the heading code, a value of zero or less adds no
                                          ' bound.
                                          Dim lHodnota As Int64 = Convert.ToInt64(editControl.Value)
                                          If lHodnota > 0 Then
                                              lPridajWhere.Invoke(criteriaVyraz, lHodnota)
                                          End If
                                      End Sub

            lPridajWhereHodnota.Invoke("CisloDokladu >= ?", Me.BCalcEditOdCislaDokladu)
            lPridajWhereHodnota.Invoke("CisloDokladu <= ?", Me.BCalcEditDoCislaDokladu)

        End If

        '--- TypDokladu
        Dim lTypDokladu = VybranyTypDokladu()
        ' Nič means no type filter, so every movement type is included.
        If lTypDokladu <> ePoklPohyb.Nič Then
            lPridajWhere.Invoke("PokladnaDoklad.PV = ?", CInt(lTypDokladu))
        End If

        ' The list always contains at least the cash desk and Zaradeny conditions, so the AND is
        ' never empty.
        Dim lWhereMain = CriteriaOperator.And(lListCriteria)
        ' The base print pipeline reads MainCollection as the report's data source.
        MyBase.MainCollection = New XPCollectionSunDisplay(Me.Uow, GetType(tPokladnicnyDokladPol), lWhereMain)

        Return True
    End Function

#End Region

End Class
End Namespace
