' Builds the data for a form that prints either a pay-slip receipt confirmation or a wage
' recapitulation for the current accounting period. PoShowGroup runs once to set up the controls:
' it binds the tHS lookup, sets default options and fills the employment checked combo through
' BindingByIndex. Tlac picks a report by the tree node's ParentIndex (117 or 160). Before each
' report it calls PripravMainKolekciuPodlaTypu, which turns the control values into XPO criteria
' and sorting on tPamMzdyVypocet. The lookup, the queries and the main collection all share the
' Uow created in PoShowGroup.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


Namespace EcoSun.Win.Pam
Public Class TlacakPrevzatiePasky
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Captured when the form is created. Its ROT period (Obdobie, AppRok.Rok) drives the report
    ''' titles, the criteria and the employee list.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData
    ''' <summary>
    ''' Set to True in Tlac for node 117 once its collection is prepared.
    ''' </summary>
    Dim NoMainCollection As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The form prints as a Zostavovy_tlacak. It gets an initial unit of work here, and PoShowGroup
    ''' replaces it on first show.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As ObneDor.EcoSun.Win.AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        Me.TypTlacenia = eTypTlaceniaTlacak.Zostavovy_tlacak
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub
    ''' <summary>
    ''' The base validation runs only when printing from the default origin. Every other origin
    ''' passes unchecked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.OdkialTlacim = eGroupNastavenieTlace.Default Then
            Return MyBase.Validator()
        Else
            Return True
        End If
    End Function
    Overrides Sub PoShowGroup()
        ' Guards one-time initialization, so control defaults and combo items are not reset or
        ' added twice when the group is shown again.
        If Not Me.UzInitializoval Then
            MyBase.PoShowGroup()
            ' A fresh unit of work is created here so that the tHS lookup source, the
            ' BindingByIndex queries and the later MainCollection all read through the same
            ' session.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim XpSHS As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tHS))
            SpolFun.BindXpoGridLookup(Me.BGridLookUpEditHS, "Nazov", XpSHS, "Nazov", {"Cislo", "Nazov"}, Nothing, 0, "")
            ' The defaults include cash payouts, leave out employees with electronic pay slips and
            ' sort by ČíslaPP.
            Me.BCheckEditAjVyplataHotovost.EditValue = True
            Me.BCheckEditAjPaskyElektronicky.EditValue = False
            Me.BEnumGridLookUpEditTriedenie.SetParams(Nothing, Nothing, GetType(enumTriedeniePriemery), False)
            Me.BEnumGridLookUpEditTriedenie.EditValue = enumTriedeniePriemery.ČíslaPP
            ' This must run after Uow is assigned, because its queries are built on it.
            BindingByIndex()
        End If
    End Sub
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Potvrdenie o prevzatí výplatnej pásky"
        oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, AplikaciaData.ROT.AppRok.Rok)
        ' Passes the BCheckEditHSStranka state to the report as text.
        oMemoryParametreRpt.otPrametreRPT.Parameter1 = Me.BCheckEditHSStranka.EditValue.ToString
    End Sub
    ''' <summary>
    ''' The base preparation runs first. If it reports False, the method returns True and builds
    ''' nothing. If it reports True but the period is NedefinovanyMesiac or the year is 0,
    ''' MainCollection is left as the base set it.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, lTypCollection As System.Type) As Boolean

        Dim Utriedenie As SortingCollection = New SortingCollection()
        Dim CriteriumObd = CType(Nothing, CriteriaOperator)
        Dim Critetium1 = CType(Nothing, CriteriaOperator)
        Dim CriteriaPrePracovnyPomer = CType(Nothing, CriteriaOperator)

        Dim lInitialized As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        If lInitialized Then
            If AplikaciaData.ROT.Obdobie <> eObdobieMesiaca.NedefinovanyMesiac AndAlso CInt(AplikaciaData.ROT.AppRok.Rok) <> 0 Then
                ' The core filter keeps rows of the current month and year whose employee has
                ' Vypocitane set.
                CriteriumObd = CriteriaOperator.Parse("Mesiac = ? And Rok = ? And PracPomer.Zamestnanec.Vypocitane=?", AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok, True)
                If DataSpolFun.MaHodnotu(Me.BGridLookUpEditHS.EditValue) Then
                    ' The tHS restriction is applied only when a lookup value is chosen.
                    Critetium1 = CriteriaOperator.Parse("PracPomer.Parametre.HS = ?", Me.BGridLookUpEditHS.EditValue)
                    CriteriumObd = GroupOperator.Combine(GroupOperatorType.And, CriteriumObd, Critetium1)
                End If

                If Me.oTlacakTree.ParentIndex = 117 Then
                    If DataSpolFun.MaHodnotu(Me.CheckedComboBoxEditPracovnyPomer.EditValue) Then
                        ' On node 117, the checked employees narrow the rows to their
                        ' PracPomer.Cislo values. If nothing is checked, DajCriteria returns
                        ' Nothing and Combine keeps the existing criteria.
                        CriteriumObd = GroupOperator.Combine(GroupOperatorType.And, CriteriumObd, DajCriteria(String.Format("{0}.{1}", "PracPomer", "Cislo")))
                    End If
                End If
                ' This filter and the electronic one below apply only when no employee is
                ' explicitly chosen. An explicit selection overrides both options.
                If Not Me.BCheckEditAjVyplataHotovost.Checked Then
                    If Not DataSpolFun.MaHodnotu(Me.CheckedComboBoxEditPracovnyPomer.EditValue) Then
                        CriteriaPrePracovnyPomer = CriteriaOperator.Parse("NaUcet=?", 0)
                        CriteriumObd = GroupOperator.Combine(GroupOperatorType.And, CriteriumObd, CriteriaPrePracovnyPomer)
                    End If

                End If
                If Not Me.BCheckEditAjPaskyElektronicky.Checked Then
                    If Not DataSpolFun.MaHodnotu(Me.CheckedComboBoxEditPracovnyPomer.EditValue) Then

                        ' Keeps only employees whose HesloElektronicky is null or equal to
                        ' String.Empty.
                        CriteriumObd = GroupOperator.Combine(GroupOperatorType.And, CriteriumObd, CriteriaOperator.Parse(String.Format("IsNull({0}.{1}.{2}) OR {3}.{4}.{5}=?", "PracPomer", "Zamestnanec", "HesloElektronicky", "PracPomer", "Zamestnanec", "HesloElektronicky"), String.Empty))
                    End If
                End If
                ' The HS variants sort by HSVyplMiesto first, then by number or surname. A value
                ' outside the four cases leaves the sorting empty.
                Select Case CType(Me.BEnumGridLookUpEditTriedenie.EditValue, Integer)
                    Case enumTriedeniePriemery.ČíslaPP
                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.Priezviska
                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.HS_ČíslaPP
                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Parametre", "HSVyplMiesto"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}", "PracPomer", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case enumTriedeniePriemery.HS_Priezviska

                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Parametre", "HSVyplMiesto"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                        Utriedenie.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                End Select


                ' A new collection is built on each call, so repeated prints always use the
                ' current control values.
                MainCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, lTypCollection)
                MainCollection.Criteria = CriteriumObd
                MainCollection.Sorting = Utriedenie
            End If
        Else
            lInitialized = True

        End If
        Return lInitialized
    End Function


    Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles Me.Load
        If oTlacakParametreEcoSun.Panel Is Nothing Then
        End If
    End Sub
    ''' <summary>
    ''' Returns True whatever the base result is. The reports are prepared only when the base Tlac
    ''' succeeds.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 117

                    ' The collection must be prepared before PripravReport so the report receives
                    ' the filtered and sorted rows.
                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    Me.NoMainCollection = True
                    ' The HS-grouped sorts each have their own layout. Both plain sorts share
                    ' RPT_PotvrdeniePrevzatiaPaskySpolu.
                    Select Case CType(Me.BEnumGridLookUpEditTriedenie.EditValue, Integer)
                        Case enumTriedeniePriemery.HS_ČíslaPP
                            PripravReport("RPT_PotvrdeniePrevzatiaPasky", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Case enumTriedeniePriemery.HS_Priezviska
                            PripravReport("RPT_PotvrdeniePrevzatiaPaskyPriez", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Case enumTriedeniePriemery.ČíslaPP, enumTriedeniePriemery.Priezviska
                            PripravReport("RPT_PotvrdeniePrevzatiaPaskySpolu", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End Select
                Case 160

                    PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
                    ' Replaces the confirmation titles that PripravParametreReportu set, because
                    ' this node prints a different report.
                    Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Rekapitulácia miezd"
                    oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, AplikaciaData.ROT.AppRok.Rok)
                    PripravReport("RPT_RekapitulaciaMiezd", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' The LCHSNovaStrana layout item is shown only for sorts grouped by HSVyplMiesto.
    ''' </summary>
    Private Sub BEnumGridLookUpEditTriedenie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTriedenie.SelectedIndexChanged
        Select Case CType(Me.BEnumGridLookUpEditTriedenie.EditValue, enumTriedeniePriemery)

            Case enumTriedeniePriemery.HS_ČíslaPP, enumTriedeniePriemery.HS_Priezviska
                Me.LCHSNovaStrana.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case enumTriedeniePriemery.ČíslaPP, enumTriedeniePriemery.Priezviska
                Me.LCHSNovaStrana.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
    End Sub

    ''' <summary>
    ''' Fills the employment combo for node 117 only. It joins employment records with computation
    ''' rows of the current year and month and projects PriezviskoMenoTitul, OSC and Cislo. Distinct
    ''' removes repeats caused by several computation rows per employment, and the list is ordered
    ''' by surname, name and number.
    ''' </summary>
    Private Sub BindingByIndex()
        Dim Qh As XPQuery(Of tHS) = New XPQuery(Of tHS)(Uow)
        Dim QPracPom As XPQuery(Of tPamPracovnyPomer) = New XPQuery(Of tPamPracovnyPomer)(Uow)
        Dim Qzam As XPQuery(Of tPamKmen) = New XPQuery(Of tPamKmen)(Uow)
        Dim Qmv As XPQuery(Of tPamMzdyVypocet) = New XPQuery(Of tPamMzdyVypocet)(Uow)


        Dim OsobyptVQM = CType(Nothing, List(Of ZozZamestnancov))

        Dim rok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok), mesiac As eObdobieMesiaca = AplikaciaData.ROT.Obdobie

        Select Case Me.oTlacakTree.ParentIndex
            Case 117

                OsobyptVQM = (From a In QPracPom Join mvyp In Qmv On mvyp.PracPomer.Oid Equals a.Oid Where mvyp.Rok = rok AndAlso mvyp.Mesiac = mesiac Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo Select New ZozZamestnancov With {.PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul, .OSC = a.Zamestnanec.OSC, .Cislo = a.Cislo}).Distinct.ToList


                ' With no computed rows, the combo stays empty, so no employee filter can be
                ' chosen.
                If OsobyptVQM Is Nothing OrElse OsobyptVQM.Count <= 0 Then
                    Exit Select
                Else
                    For Each itOsoba In OsobyptVQM
                        ' The item text ends with the number after a space. DajCriteria depends on
                        ' that last token.
                        Me.CheckedComboBoxEditPracovnyPomer.Properties.Items.Add(String.Concat(itOsoba.PriezviskoMenoTitul, " ", itOsoba.Cislo.ToString), CheckState.Unchecked, True)
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Builds "column IN(?,...)" with one parameter per item that is not Unchecked, so
    ''' indeterminate items count as selected. For example, with items "&lt;name&gt; 5" and
    ''' "&lt;name&gt; 7" checked, it returns "PracPomer.Cislo IN(?,?)" with the string parameters
    ''' "5" and "7". It returns Nothing if the combo has no value or nothing is checked.
    ''' </summary>
    Private Function DajCriteria(in_Stlpec1 As String) As CriteriaOperator
        Dim Critetium = CType(Nothing, CriteriaOperator)
        Dim StlIn As String = String.Empty
        Dim Hodnoty As New List(Of Object)
        If DataSpolFun.MaHodnotu(Me.CheckedComboBoxEditPracovnyPomer.EditValue) Then
            For Each oitember As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.CheckedComboBoxEditPracovnyPomer.Properties.Items
                If oitember.CheckState <> CheckState.Unchecked Then
                    If Not String.IsNullOrEmpty(StlIn) Then StlIn += ","
                    StlIn += "?"
                    ' Takes the last space-separated token of the item value, which is the
                    ' employment number appended in BindingByIndex.
                    Hodnoty.Add(oitember.Value.ToString.Split(" "c).GetValue(oitember.Value.ToString.Split(" "c).Length - 1))
                End If
            Next
            If Not String.IsNullOrEmpty(StlIn) Then
                Critetium = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_Stlpec1, StlIn), Hodnoty.ToArray())
            End If
        End If
        Return Critetium
    End Function

End Class
End Namespace
