' Prints payroll and HR reports for one accounting period, filtered to that month or a range of
' months. The load handler fills the month and year from the application's current period, locks
' them, and shows only the layout items the chosen tree node needs. Tlac picks a report by the
' node's ParentIndex. It then has PripravMainKolekciuPodlaTypu build an XPO criteria and sort for
' the given persistent type, and stores the result in MainCollection for that report. Validator
' and PripravParametreReportu add month and year checks and headings to the base printing flow.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base

Imports System.ComponentModel

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class TlacakObdobie

    ''' <summary>
    ''' Application data used by the load handler and the period combo setup to read the current
    ''' period (ROT.Obdobie) and year (ROT.AppRok.Rok).
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Builds the dialog for one tree item. It defaults the sort order to HS numbers then
    ''' employment numbers, uses ReportExpres printing, and opens its own unit of work, which every
    ''' collection built here reads through.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BImageComboBoxEditTriedenie.SetParams(Nothing, Nothing, GetType(enumTriedeniePriemery), False)
        BImageComboBoxEditTriedenie.EditValue = enumTriedeniePriemery.HS_ČíslaPP
        Me.TypTlacenia = eTypTlaceniaTlacak.ReportExpres
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    ''' <summary>
    ''' Checks the month and year before printing. When printing is left to the server
    ''' (NeurceneAzNaServeri), only the base checks apply. Otherwise a zero month or year stops
    ''' printing with a warning.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.OdkialTlacim = eGroupNastavenieTlace.NeurceneAzNaServeri Then Return MyBase.Validator


        ' Both fields are filled from the current period and disabled on load, so this normally
        ' fails only when that period itself holds zero.
        If CDec(BCalcEditMesiac.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        End If

        If CDec(BCalcEditRok.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the base preparation first, then sets the heading from the tree node's window title. It
    ''' puts the month and year in both the subtitle and the description, e.g. month 3 and year 2024
    ''' give "Účtovné obdobie : 3 / 2024".
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = Me.oTlacakTree.OknoNadpis
        Me.oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie : {0} / {1}", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
        Me.oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Účtovné obdobie : {0} / {1}", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)

    End Sub

    ''' <summary>
    ''' Builds MainCollection for lTypCollection from the month, year and selections on the form,
    ''' and returns the base result. If the base preparation fails, it returns True at once without
    ''' building a collection. Only ParentIndex 10 has its own branch; every other node is told
    ''' apart by the collection type and oTlacakTree.Index.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As System.Type) As Boolean
        Dim oSortProperty As SortProperty = Nothing
        Dim oSortCollection As SortingCollection = New SortingCollection()
        Dim oCriteria As CriteriaOperator = Nothing

        PripravMainKolekciuPodlaTypu = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)

        ' The criteria built in the Select below can stay Nothing, in which case the collection is
        ' built without a filter.
        If Not PripravMainKolekciuPodlaTypu Then Return True
        Select Case Me.oTlacakTree.ParentIndex
            Case 10
                ' Opened from the employment grid panel, the report lists the employments selected
                ' in the grid instead of using the month range and employment picker.
                If Me.oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is GetType(uPanelGridPracovnyPomer) Then
                    Dim vHs As String = String.Empty
                    If Me.oTlacakParametreEcoSun.Panel.GridView.SelectedRowsCount > 0 Then
                        For i As Integer = 0 To Me.oTlacakParametreEcoSun.Panel.GridView.SelectedRowsCount - 1
                            Dim lPP As tPamPracovnyPomer = CType(Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows()(i)), tPamPracovnyPomer)
                            ' Only employments whose workload is split across HS entries
                            ' (UvazokRozdeleniaNaHS not empty) are added to the list.
                            If lPP.UvazokRozdeleniaNaHS.Count > 0 Then
                                vHs &= lPP.Cislo.ToString()
                                vHs &= ","
                            End If
                        Next
                        ' If none of the selected rows has a split workload, the method returns
                        ' False and builds no collection.
                        If String.IsNullOrEmpty(vHs) Then
                            Return False
                        End If
                        ' Drops the trailing comma. For example, selected numbers 5 and 12 give
                        ' "5,12," then "5,12", and the criteria "PamPracovnyPomer.Cislo In
                        ' (5,12)".
                        vHs = vHs.Substring(0, vHs.Length - 1)
                    End If
                    Dim lPodmienk As String = String.Format("{0}.{1} In ({2})", "PamPracovnyPomer", "Cislo", vHs)
                    Dim loper As CriteriaOperator = CriteriaOperator.Parse(lPodmienk)
                    oCriteria = loper
                Else
                    ' Without the grid panel, the range starts as the single current period of the
                    ' application year.
                    Dim mRok As Integer = Me.Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger()
                    Dim mObdobie As Integer = Me.Uow.AplikaciaDataEcoSun.ROT.Obdobie
                    Dim mObdobieDo = mObdobie
                    Dim mObdobia As New List(Of Integer)
                    For Each e As CheckedListBoxItem In BCheckedComboBoxEditMesiac.Properties.Items
                        ' The check state is tested as a number, so any state other than Unchecked
                        ' counts. Item values are the two-digit strings added in
                        ' NastavOvladaniePrvkyZostavy, which CInt turns back into month numbers.
                        If e.CheckState Then
                            mObdobia.Add(CInt(e.Value))
                        End If
                    Next
                    ' The checked months set the range from the lowest to the highest. Gaps are
                    ' filled, so checking 02 and 05 covers months 2 through 5.
                    If mObdobia.Any Then
                        mObdobie = mObdobia.Min
                        mObdobieDo = mObdobia.Max
                    End If
                    Dim fDateOd As DateTime
                    Dim fDateDo As DateTime
                    ' A valid range runs from the 1st of the first month to the last day of the
                    ' last month. For months 3 to 5, the end date is the 1st of month 5, plus one
                    ' month (the 1st of month 6), minus one day.
                    If mObdobie > 0 AndAlso mObdobie <= 12 AndAlso mObdobieDo > 0 AndAlso mObdobieDo <= 12 AndAlso mObdobie <= mObdobieDo Then
                        fDateOd = New Date(mRok, mObdobie, 1)
                        fDateDo = New Date(mRok, mObdobieDo, 1)
                        fDateDo = fDateDo.AddMonths(1).AddDays(-1)
                    Else
                        fDateOd = New Date(Me.Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), Me.Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
                        fDateDo = fDateOd.AddMonths(1)
                        fDateDo = fDateDo.AddDays(-1)
                    End If
                    ' Keeps records whose validity overlaps the range: they start on or before its
                    ' last day and end on or after its first day, or have no end.
                    Dim loper As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "PlatnostOd", "PlatnostDo", "PlatnostDo"), fDateDo, fDateOd)
                    'Pracovne pomery ak su vybrate
                    Dim lOperPP As CriteriaOperator = TlacakObjektPam.DajCriteriaPP(Me.CheckedComboBoxEditPracovnyPomer, String.Format("{0}.{1}", "PamPracovnyPomer", "Cislo"))
                    ' When DajCriteriaPP returns Nothing, no employment filter is added and every
                    ' employment matching the dates is kept.
                    If lOperPP IsNot Nothing Then
                        loper = GroupOperator.Combine(GroupOperatorType.And, loper, lOperPP)
                    End If
                    oCriteria = loper
                End If
            Case Else
                ' Every filter in this branch needs a non-zero month and year. If either is zero,
                ' the criteria and sort stay Nothing.
                If CDec(BCalcEditMesiac.EditValue) <> 0 AndAlso CDec(BCalcEditRok.EditValue) <> 0 Then
                    ' The order of these tests matters. The tPamPracovnyPomer tests come before
                    ' the Index 111 test, so a node 111 asking for employments gets the employment
                    ' filter.
                    If lTypCollection Is GetType(tPamZrazkyArchiv) Then
                        oCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ? And Zrazky.Veritel IS NOT NULL", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("Zrazky.Zamestnanec.OSC", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamMzdyRekapitulacia) Then
                        oCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ?", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamMzdyVypocetPolozky) AndAlso oTlacakTree.Index = 154 Then
                        oCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ? And MzdovaPolozka.Kod = 'M130'", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("PracovnyPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamMzdyVypocetPolozky) AndAlso oTlacakTree.Index = 155 Then
                        oCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ? And (MzdovaPolozka.Kod = 'M970' Or MzdovaPolozka.Kod = 'M971' Or MzdovaPolozka.Kod = 'M972' Or MzdovaPolozka.Kod = 'M973')", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("PracovnyPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamMzdyVypocet) AndAlso oTlacakTree.Index = 156 Then
                        ' Only payroll results with a positive NaUcet amount are kept.
                        oCriteria = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2} > 0", "Mesiac", "Rok", "NaUcet"), BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamPracovnyPomer) And oTlacakTree.Index = 9 Then
                        ' Keeps open-ended employments (Neurčitú) that have no end, or end on or
                        ' after the 1st of the selected month.
                        oCriteria = CriteriaOperator.Parse(String.Format("{0}=? and ({1}>=? Or IsNull({2}))", "PracPomerNaDobu", "Koniec", "Koniec"), EnumPracovnyPomerNaDobu.Neurčitú, New Date(CInt(BCalcEditRok.EditValue), CInt(BCalcEditMesiac.EditValue), 1))
                        oSortProperty = New SortProperty(String.Format("{0}", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf lTypCollection Is GetType(tPamPracovnyPomer) Then
                        ' Keeps employments active at some point in the month: not ended before
                        ' its 1st day, and started before the 1st of the next month.
                        Dim fFirstDate As New Date(CInt(BCalcEditRok.EditValue), CInt(BCalcEditMesiac.EditValue), 1)
                        oCriteria = CriteriaOperator.Parse("(Koniec IS NULL Or Koniec >= ?) And Zaciatok < ?", fFirstDate, fFirstDate.AddMonths(1))

                        oSortProperty = New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
                    ElseIf oTlacakTree.Index = 111 Then
                        oCriteria = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oCriteria = GroupOperator.Combine(GroupOperatorType.And,
                                                             oCriteria,
                                                             CriteriaOperator.Parse(String.Format("(IsNull({0}.{1}) Or {2}.{3}>=? Or {4}<>0 Or {5}<>0)", "PracPomer", "Koniec", "PracPomer", "Koniec", "NaVyplatu", "NaUcet"), New Date(CInt(BCalcEditRok.EditValue), CInt(BCalcEditMesiac.EditValue), 1)))

                        ' Node 111 sorts by several keys, so the sort goes into oSortCollection
                        ' rather than oSortProperty. The HS options sort by HS number first, then
                        ' by surname or employment number.
                        Select Case CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery)
                            Case enumTriedeniePriemery.Priezviska
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            Case enumTriedeniePriemery.HS_Priezviska
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            Case enumTriedeniePriemery.HS_ČíslaPP
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            Case Else
                                oSortCollection.Add(New SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                        End Select
                    Else
                        oCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ?", BCalcEditMesiac.EditValue, BCalcEditRok.EditValue)
                        oSortProperty = New SortProperty("PracPomer.Zamestnanec.OSC", DevExpress.Xpo.DB.SortingDirection.Ascending)
                        If oTlacakTree.Index = 111 Then
                            'Ak sa tlaci aktualny stav create by tu nemalo byt konecny <>0
                            oCriteria = GroupOperator.Combine(GroupOperatorType.And, oCriteria, CriteriaOperator.Parse("(IsNull(PracPomer.Koniec) Or PracPomer.Koniec>=?)", New Date(CInt(BCalcEditRok.EditValue), CInt(BCalcEditMesiac.EditValue), 1)))
                        End If
                    End If
                End If
        End Select
        ' Only node 111 gets the multi-key sort collection, assigned after construction. Every
        ' other node passes its single SortProperty, or Nothing, to the constructor.
        If oTlacakTree.Index = 111 Then
            Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, lTypCollection, oCriteria)
            Me.MainCollection.Sorting = oSortCollection
        Else
            Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, lTypCollection, oCriteria, oSortProperty)
        End If
    End Function

    ''' <summary>
    ''' Puts the current period and year into the month and year fields, then disables them so
    ''' reports always use the application's period. It shows the layout items the node needs and
    ''' fills the period and employment lists.
    ''' </summary>
    Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.oTlacakParametreEcoSun.Panel Is Nothing Then
        End If
        Me.BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
        Me.BCalcEditMesiac.Enabled = False

        Me.BCalcEditRok.EditValue = CInt(AplikaciaData.ROT.AppRok.Rok)
        Me.BCalcEditRok.Enabled = False

        ' The sort choice is shown only for node 111, the one whose collection uses it.
        If oTlacakTree.Index <> 111 Then
            Me.LayoutControlItemTriedenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.lciTriedeniePradzny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.LayoutControlItemTriedenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.lciTriedeniePradzny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
        ' Node 10 swaps the single month field for the checked month list. It hides the employment
        ' picker when the grid panel already supplies the selected employments.
        If oTlacakTree.Index = 10 Then
            Me.LayoutControlItemMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.lciComboMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType() Is GetType(uPanelGridPracovnyPomer) Then
                Me.LayoutPracovnyPomer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                Me.LayoutPracovnyPomer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Else
            Me.LayoutPracovnyPomer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.lciComboMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        NastavOvladaniePrvkyZostavy()
    End Sub

    ''' <summary>
    ''' For node 10 only, fills the month list and the employment picker; other nodes leave both
    ''' empty.
    ''' </summary>
    Private Sub NastavOvladaniePrvkyZostavy()
        Dim CountObdob = AplikaciaData.ROT.Obdobie
        Dim lrok As Integer

        If Me.oTlacakTree.Index = 10 Then
            ' Adds one item per month up to the current period, e.g. "01" to "04" when the period
            ' is 4. Only the last item, the current month, starts checked, so the default range is
            ' the current month.
            For e As Integer = 1 To CountObdob
                BCheckedComboBoxEditMesiac.Properties.Items.Add(String.Format("{0:d2}", e))
                If e = CountObdob Then
                    BCheckedComboBoxEditMesiac.Properties.Items(e - 1).CheckState = CheckState.Checked
                End If
            Next

            lrok = Me.Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger()
            ' Loads the employments that overlap the application year: started by 31 December and
            ' not ended before 1 January. They are sorted by the employee's name.
            Dim collPP As New XPCollectionSun(Of tPamPracovnyPomer)(Me.Uow,
                                                CriteriaOperator.Parse(String.Format("{0}<=? And (IsNull({1}) Or {2} >=?)", "Zaciatok", "Koniec", "Koniec"), New Date(lrok, 12, 31), New Date(lrok, 1, 1)))
            collPP.Sorting.Add(New SortProperty(String.Format("{0}.{1}", "Zamestnanec", "PriezviskoMenoTitul"), DevExpress.Xpo.DB.SortingDirection.Ascending))
            Dim lOSC As ZozZamestnancov
            Dim lOSCZamestnanci As New List(Of ZozZamestnancov)
            For Each itemPP As tPamPracovnyPomer In collPP
                ' Skips employments with no employee, since their display name cannot be built.
                ' Also skips those with MaRozdelenyUvazok equal to zero.
                If itemPP.Zamestnanec Is Nothing Then
                    Continue For
                End If
                If itemPP.MaRozdelenyUvazok = 0 Then
                    Continue For
                End If
                ' An open-ended employment gets Date.MinValue as its end, and that value is later
                ' shown as a blank instead of a date.
                lOSC = New ZozZamestnancov With {.Cislo = itemPP.Cislo, .PriezviskoMenoTitul = itemPP.Zamestnanec.PriezviskoMenoTitul, .Zaciatok = itemPP.Zaciatok, .Koniec = If(itemPP.Koniec Is Nothing, Date.MinValue, itemPP.Koniec.Value)}
                lOSCZamestnanci.Add(lOSC)
            Next

            For Each lzam As ZozZamestnancov In lOSCZamestnanci
                ' Both branches add the same text, name (start-end) followed by the employment
                ' number, with every item unchecked.
                If Me.oTlacakTree.ParentIndex = 1301 Then
                    Dim vSct = String.Format("{0} ({1}-{2}) {3}", lzam.PriezviskoMenoTitul, lzam.Zaciatok.ToShortDateString,
                                             If(lzam.Koniec = Date.MinValue, " ", lzam.Koniec.ToString("dd.MM.yyyy")), lzam.Cislo.ToString())
                    CheckedComboBoxEditPracovnyPomer.Properties.Items.Add(vSct, CheckState.Unchecked, True)
                Else
                    CheckedComboBoxEditPracovnyPomer.Properties.Items.Add(
                        lzam.PriezviskoMenoTitul & " (" & lzam.Zaciatok.ToShortDateString & "-" & If(lzam.Koniec = Date.MinValue, " ", lzam.Koniec.ToString("dd.MM.yyyy")) & ") " & lzam.Cislo.ToString(),
                        CheckState.Unchecked, True)
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Runs the base print step and, if it succeeds, prepares the base report parameters. It builds
    ''' the collection for the node's ParentIndex and prepares the matching report. It returns True
    ''' in every case, whether or not the base step succeeds or a report was prepared.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' This calls the base version directly, so the month and year headings from this
            ' class's override are not applied here.
            MyBase.PripravParametreReportu(odkial, cotlacim)

            Dim lRptName As String
            Select Case oTlacakTree.ParentIndex
                Case 2
                    ' The result of PripravMainKolekciuPodlaTypu is ignored, so the report is
                    ' prepared even when the collection step returns False.
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_ZamestnanciPodlaHS"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 6
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_ZamestnanciPodlaVzdelania"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 7
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_PrezencnaListina"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 8
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_RodinnyPrislusnici"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 6005
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_PrezencnaListina"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 9
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))
                    lRptName = "RPT_PAM_PPDobaUrcita"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 10
                    ' Node 10 uses tPamPracPomerHS. The dedicated ParentIndex 10 branch of
                    ' PripravMainKolekciuPodlaTypu builds its filter.
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracPomerHS))
                    lRptName = "RPT_PAM_ZoznamPPpodlaHS"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 111
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    ' The two HS sort options use the report that groups by HS; the surname-only
                    ' and fallback orders use the second layout.
                    If (CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery) = enumTriedeniePriemery.HS_Priezviska OrElse CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery) = enumTriedeniePriemery.HS_ČíslaPP) Then
                        lRptName = "RPT_SkratenaVyplatnaListina"
                        PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        lRptName = "RPT_SkratenaVyplatnaListina2"
                        PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                Case 113
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    lRptName = "RPT_VyplatnaPaska_VedlaSeba"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 114
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    lRptName = "RPT_VyplatnaPaska_PodSebou"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 151
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamZrazkyArchiv))
                    lRptName = "RPT_ZrazkyPodlaVeritela"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 152
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamZrazkyArchiv))
                    lRptName = "RPT_ZrazkyPodlaDruhu"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 153
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamZrazkyArchiv))
                    lRptName = "RPT_PrehladZrazok"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 154 'zrazky odbory z mesačného výpočtu 
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocetPolozky))
                    lRptName = "RPT_ZrazkyOdbory"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 155 'zrazky zamestnavatela
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocetPolozky))
                    lRptName = "RPT_ZrazkyZamestnavatela"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 156
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    lRptName = "RPT_OdvodyVyplatNaUcet"
                    PripravReport(lRptName, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                ' Node 160 prepares no report and only tells the user the function has been
                ' removed from the menu.
                Case 160
                    Info.Oznam("Funkcia je vyradená z ponuky!")
            End Select
        End If
        Return True
    End Function

End Class
End Namespace
