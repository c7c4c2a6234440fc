' Builds and prints two PAM wage reports, chosen by oTlacakTree.ParentIndex. Branch 157 writes one
' tTlacak print row per employment relation, using wage data from the quarter before the current
' accounting period. Branch 164 lists the current month's tPamMzdyVypocet records. Tlac drives
' both: it first calls PripravMainKolekciuPodlaTypu, which stores the current year, the previous
' quarter, that quarter's exclusive month bounds and the year to query in instance fields. The row
' loop then reads those fields, so that call must come first. DalsiKvartal steps the quarter and
' derives the month window, and the sorting picked in BImageComboBoxEditTriedenie is applied
' before PripravReport.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Pam
Public Class TlacakPriemery
    Inherits TlacakSelneRix

    ''' <summary>
    ''' Taken from oAplikaciaWin when the instance is built. It supplies the period and year for
    ''' header texts and the data for the year-specific unit of work in Tlac.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    ''' <summary>
    ''' Holds the previous quarter after PripravMainKolekciuPodlaTypu runs, but the Tlac row loop
    ''' overwrites it with the current quarter.
    ''' </summary>
    Private lKvartal As Integer = 0
    ''' <summary>
    ''' Exclusive lower month bound of the previous quarter. It starts as the current period month
    ''' and is then replaced by DalsiKvartal, e.g. 9 for quarter 4.
    ''' </summary>
    Private lMesiacOd As Integer = 0
    ''' <summary>
    ''' Exclusive upper month bound, e.g. 13 for quarter 4, so the queried months are 10 to 12.
    ''' </summary>
    Private lmesiacDo As Integer = 0
    ''' <summary>
    ''' Year of the current accounting period. It is compared with lRokPreTabVypocet to decide which
    ''' unit of work the item sums read from.
    ''' </summary>
    Private lAktRok As Integer = 0
    Private NoMainCollection As Boolean = False
    ''' <summary>
    ''' Year of the previous quarter. It is one less than lAktRok when the step back wrapped from
    ''' quarter 1 to quarter 4.
    ''' </summary>
    Private lRokPreTabVypocet As Integer = 0
    Public lInitPAM As New InicializaciaPam


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(lParamParSelneRix As TlacakParametreSelneRix, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        ' The base constructor receives the tree item and parameters that later supply
        ' oTlacakTree.ParentIndex, which selects the report branch.
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)
        InitializeComponent()
        ' A fresh unit of work over the application data. PoShowGroup replaces it with another one
        ' on first display.
        TypTlacenia = eTypTlaceniaTlacak.KompletnyTlacak
        Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
    End Sub

    Public Overrides Sub PoShowGroup()
        ' Returns early once UzInitializoval is set, so the base set-up, the new unit of work and
        ' the combo binding run only while it is false.
        If UzInitializoval Then Exit Sub
        MyBase.PoShowGroup()
        Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
        ' Fills the sorting combo from enumTriedeniePriemery. Tlac casts its EditValue back to
        ' that enum to choose the sort order.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTriedenie, GetType(enumTriedeniePriemery))
    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        ' The base prepares the parameters first, and the lines below then overwrite the main
        ' heading and the first subheading.
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        ' The tree window title replaces the main heading only when it is non-empty; otherwise
        ' whatever the base set stays.
        If Not String.IsNullOrEmpty(oTlacakTree.OknoNadpis) Then oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oTlacakTree.OknoNadpis
        oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie : {0} / {1}", CStr(AplikaciaData.ROT.Obdobie), AplikaciaData.ROT.AppRok.Rok)
    End Sub


    ''' <summary>
    ''' Shifts a quarter by in_zmena, carrying into the year. A value of -1 for a month argument
    ''' means that bound is not wanted and it is left as is. Any other value is replaced by an
    ''' exclusive bound: quarter 2 gives 3 and 7, so months 4 to 6 satisfy Mesiac &gt; 3 And Mesiac
    ''' &lt; 7.
    ''' </summary>
    Public Sub DalsiKvartal(ByRef in_Kvartal As Integer, ByRef in_Rok As Integer, Optional in_zmena As Integer = 1, Optional ByRef in_mesiacOd As Integer = -1, Optional ByRef in_mesiacDo As Integer = -1)
        ' ma vrati kvartal od roka v ktorom sa nachadza.. + ci + - o 1 
        If in_zmena < -1 Or in_zmena > 1 Then Exit Sub
        ' With in_zmena = 0 the quarter stays unchanged, except that an input of 0 is still
        ' wrapped to 4 below.
        in_Kvartal += in_zmena ' o kolko menim kvartal
        ' Only 5 and 0 can occur here from a valid quarter 1 to 4, so single-step wrapping
        ' suffices. E.g. 4 + 1 gives quarter 1 of the next year.
        If in_Kvartal > 4 Then
            in_Kvartal = 1 ' dojde... citi vratim sa do 1 kvartalu
            in_Rok += 1
        ElseIf in_Kvartal = 0 Then
            in_Kvartal = 4
            in_Rok -= 1
        End If
        ' Start bound is the month before the quarter's first month: quarter 1 gives 0, so month 1
        ' passes "> 0".
        If Not in_mesiacOd = -1 Then in_mesiacOd = (in_Kvartal - 1) * 3
        ' End bound is the month after the quarter's last month: quarter 4 gives 13, so month 12
        ' passes "< 13".
        If Not in_mesiacDo = -1 Then in_mesiacDo = (in_Kvartal - 1) * 3 + 4
    End Sub

    ''' <summary>
    ''' Prepares MainCollection for the given item type and, for branch 157, fills the quarter
    ''' fields that Tlac relies on. If the base call returns False, nothing is built and True is
    ''' returned anyway.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean
        ' Called first, before the base preparation and before any collection is created.
        lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
        Dim sort As SortProperty = Nothing
        Dim filter As CriteriaOperator = Nothing
        Dim lvr As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        If Not lvr Then
            lvr = True
        Else
            ' Only 157 builds a collection here. For 164 the branch is empty and Tlac builds its
            ' own collection afterwards.
            Select Case oTlacakTree.ParentIndex
                Case 157
                    If lTypCollection Is GetType(tPamPracovnyPomer) Then
                        Dim lDatum As DateTime
                        ' First day of the current period month, so relations ended earlier in
                        ' that month are excluded while those ending later remain.
                        lDatum = New DateTime(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
                        filter = CriteriaOperator.Parse("Koniec IS NULL Or Koniec >= ?", CType(lDatum, Object))
                        sort = New SortProperty("Zamestnanec.Priezvisko", SortingDirection.Ascending)
                    Else
                        Me.lMesiacOd = Uow.AplikaciaData.ROT.Obdobie
                        Me.lAktRok = CInt(Uow.AplikaciaData.ROT.AppRok.Rok)
                        ' Converts the period month to a quarter before stepping back one quarter
                        ' below.
                        Me.lKvartal = DatoveFunkciePAM.DajKvartal(Me.lMesiacOd)
                        Dim lsRok As String = Uow.AplikaciaData.ROT.AppRok.Rok 'cislo roku
                        ' CInt(lsRok) is an expression, so the year adjustment DalsiKvartal makes
                        ' does not come back. The next two lines derive the year instead.
                        DalsiKvartal(lKvartal, CInt(lsRok), -1, Me.lMesiacOd, Me.lmesiacDo)
                        Me.lRokPreTabVypocet = CInt(lsRok)
                        ' A resulting quarter 4 can only come from wrapping back from quarter 1,
                        ' so the previous quarter lies in the prior year. E.g. quarter 1 of the
                        ' current year gives quarter 4, months 10 to 12 of the prior year.
                        If Not Me.lKvartal < 4 Then Me.lRokPreTabVypocet -= 1
                        ' For tTlacak, filter and sort stay Nothing, so the collection is opened
                        ' without criteria and Tlac appends the rows it computes.
                        If Not lTypCollection Is GetType(tTlacak) Then
                            ' Bounds are exclusive, matching DalsiKvartal: quarter 3 yields Mesiac
                            ' > 6 And Mesiac < 10. The year compared is the current-year string
                            ' lsRok, not lRokPreTabVypocet.
                            filter = CriteriaOperator.Parse("Mesiac > ? And Mesiac < ? And Rok = ?", (Me.lKvartal - 1) * 3, (Me.lKvartal - 1) * 3 + 4, lsRok)
                            sort = New SortProperty("PracPomer.Cislo", SortingDirection.Ascending)
                        End If
                    End If
                    MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, filter, sort)
                Case 164 ' Denný vymeriavací základ
            End Select
        End If
        Return lvr
    End Function


    ''' <summary>
    ''' Prints the report chosen by ParentIndex when the base Tlac succeeds, and returns True in
    ''' every case.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' Calls the base version directly, so the header lines set in this class's override
            ' are not applied. The titles are written to parentTlacakParam below instead.
            MyBase.PripravParametreReportu(odkial, cotlacim)
            Select Case oTlacakTree.ParentIndex
                Case 157
                    Dim aktKvartal As Integer
                    Dim aktRok As Integer
                    ' The current quarter and year, used for the quarterly bonus sum in PoleD5.
                    ' This differs from the previous-quarter window used by the other sums.
                    aktKvartal = DatoveFunkciePAM.DajKvartal(Uow.AplikaciaData.ROT.Obdobie)
                    aktRok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()

                    ' Must run before the loop because it sets lMesiacOd, lmesiacDo, lKvartal,
                    ' lAktRok and lRokPreTabVypocet. It also creates the tTlacak MainCollection
                    ' that rows are added to.
                    PripravMainKolekciuPodlaTypu(CInt(odkial), GetType(tTlacak))
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "PRIEMERNÁ MZDA NA PRACOVNOPRÁVNE ÚČELY"
                    parentTlacakParam.objtParametreReport.Popis = String.Format("na : {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim(), AplikaciaData.ROT.AppRok.Rok)

                    ' Unit of work for the year of the previous quarter. It is read instead of Uow
                    ' whenever that year differs from the current one.
                    Dim lUowRok As UnitOfWorkSelneRix = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(AplikaciaData, lRokPreTabVypocet, eAplikaciaTyp.Pam, "1")


                    ' ak kvartal je iný ako aktualny ... menim zdroj kde hľadam hodnoty na kvartalnu odmenu 

                    For Each lPrac In (From a In New XPQuery(Of tPamMzdyVypocet)(Uow) Where a.Rok = lRokPreTabVypocet AndAlso a.Mesiac > lMesiacOd AndAlso a.Mesiac < lmesiacDo Select a.PracPomer.Oid, CisloPP = a.PracPomer.Cislo, Meno = a.PracPomer.Zamestnanec.PriezviskoMenoTitul, CisloHS = a.PracPomer.Parametre.HS.Cislo).Distinct.ToList
                        ' One print row per distinct employment relation that has wage
                        ' calculations in the previous-quarter window.
                        Dim lpripr As New tTlacak(Uow)
                        lpripr.PoleCisloPP = lPrac.CisloPP
                        lpripr.Pole2 = lPrac.Meno
                        ' Left-padding to 8 characters makes string sorting of Pole3 follow
                        ' numeric order. E.g. "      12" sorts before "     100" because a space
                        ' precedes "1".
                        If Not IsNothing(lPrac.CisloHS) Then lpripr.Pole3 = lPrac.CisloHS.ToString.PadLeft(8, CChar(" "))
                        If Not lAktRok = lRokPreTabVypocet Then
                            ' Sum of item amounts in the window whose wage item has PriemerPrePPU
                            ' set. It is read from the year-specific unit of work when the quarter
                            ' lies in the prior year.
                            lpripr.PoleD4 = CDec(lUowRok.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                                               CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<? And {5}.{6}=?",
                                               NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(XPObjectBase.Oid),
                                                                        NameOf(tPamMzdyVypocetPolozky.Rok),
                                               NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tMzdovaPolozka.PriemerPrePPU)),
                                               lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo, True)))
                        Else
                            ' Same sum as above, taken from Uow because the quarter is in the
                            ' current year.
                            lpripr.PoleD4 = CDec(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                                               CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<? And {5}.{6}=?",
                                               NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(XPObjectBase.Oid),
                                                                        NameOf(tPamMzdyVypocetPolozky.Rok),
                                               NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tMzdovaPolozka.PriemerPrePPU)),
                                               lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo, True)))
                        End If

                        ' Quarterly bonus recorded for the current year and quarter, before it is
                        ' scaled further down.
                        lpripr.PoleD5 = CDec(Uow.Evaluate(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamPriemeryNaNahradu.KvartalnaOdmena))),
                                           CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}=?",
                                           NameOf(tPamPriemeryNaNahradu.PracPomer), NameOf(XPObjectBase.Oid),
                                    NameOf(tPamPriemeryNaNahradu.Rok),
                                           NameOf(tPamPriemeryNaNahradu.Kvartal)),
                                           lPrac.Oid, aktRok, aktKvartal)))

                        Dim lzuctovaneDny As Decimal
                        If Not lAktRok = lRokPreTabVypocet Then
                            ' Sums OdpracovaneHodiny for the window. This part reads Uow in both
                            ' branches; only the item sum on the following line switches source.
                            lzuctovaneDny = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.OdpracovaneHodiny))),
                                               CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<?",
                                               NameOf(tPamMzdyVypocet.PracPomer), NameOf(XPObjectBase.Oid),
                                               NameOf(tPamMzdyVypocet.Rok),
                                               NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Mesiac)),
                                               lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo)))
                            ' Adds item amounts for the four listed wage-item codes to the worked
                            ' total, reading from the year-specific unit of work.
                            lzuctovaneDny += CDec(lUowRok.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                                               CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<? And {5}.{6} IN ('M917','M918','M3918','M2917')",
                                               NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(XPObjectBase.Oid),
                                                                        NameOf(tPamMzdyVypocetPolozky.Rok),
                                               NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tMzdovaPolozka.Kod)),
                                               lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo)))
                        Else
                            ' Current-year case of the worked total. Both parts read Uow.
                            lzuctovaneDny = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.OdpracovaneHodiny))),
                                              CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<?",
                                              NameOf(tPamMzdyVypocet.PracPomer), NameOf(XPObjectBase.Oid),
                                              NameOf(tPamMzdyVypocet.Rok),
                                              NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Mesiac)),
                                              lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo)))
                            ' Adds the listed wage-item codes from Uow.
                            lzuctovaneDny += CDec(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                                               CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}>? And {4}<? And {5}.{6} IN ('M917','M918','M3918','M2917')",
                                               NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(XPObjectBase.Oid),
                                                                        NameOf(tPamMzdyVypocetPolozky.Rok),
                                               NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tMzdovaPolozka.Kod)),
                                               lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo)))
                        End If
                        lpripr.PoleD6 = lzuctovaneDny

                        ' Fund less the holiday compensation hours, summed over the window; this
                        ' is the divisor for scaling the bonus.
                        lpripr.PoleD7 = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("Sum({0}-{1})", NameOf(tPamMzdyVypocet.Fond), NameOf(tPamMzdyVypocet.PocetHodNahrZaSviatok))),
                                           CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<?",
                                           NameOf(tPamMzdyVypocet.PracPomer), NameOf(XPObjectBase.Oid),
                                           NameOf(tPamMzdyVypocet.Rok),
                                           NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Mesiac)),
                                           lPrac.Oid, lRokPreTabVypocet, lMesiacOd, lmesiacDo)))
                        ' Scales the bonus by worked over fund when both are positive, which also
                        ' avoids dividing by zero. E.g. bonus 300, worked 480, fund 500 gives 300
                        ' * 480 / 500 = 288.00.
                        If lpripr.PoleD5 > 0 AndAlso lpripr.PoleD7 > 0 Then
                            lpripr.PoleD5 = Math.Round(lpripr.PoleD5 * lzuctovaneDny / lpripr.PoleD7, 2, MidpointRounding.AwayFromZero)
                        End If

                        ' Replaces the previous quarter stored earlier with the current quarter.
                        ' From here on the field no longer matches lMesiacOd and lmesiacDo.
                        lKvartal = DatoveFunkciePAM.DajKvartal(AplikaciaData.ROT.Obdobie)
                        ' Average for the current year and quarter, counting only records whose
                        ' KvartalnaOdmenaCela equals 0.
                        lpripr.PoleD8 = CDec(Uow.Evaluate(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamPriemeryNaNahradu.Priemer))),
                                           CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?",
                                           NameOf(tPamPriemeryNaNahradu.PracPomer), NameOf(XPObjectBase.Oid),
                                    NameOf(tPamPriemeryNaNahradu.Rok),
                                           NameOf(tPamPriemeryNaNahradu.Kvartal), NameOf(tPamPriemeryNaNahradu.KvartalnaOdmenaCela)),
                                           lPrac.Oid, lAktRok, lKvartal, 0)))
                        Dim JePriemerImportom As Integer
                        ' Counts imported records with a positive average for this relation, year
                        ' and quarter.
                        JePriemerImportom = CInt(Uow.Evaluate(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse("Count()"),
                                           CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}=? And {4}>? And {5}=?",
                                           NameOf(tPamPriemeryNaNahradu.PracPomer), NameOf(XPObjectBase.Oid),
                                          NameOf(tPamPriemeryNaNahradu.Rok),
                                           NameOf(tPamPriemeryNaNahradu.Kvartal), NameOf(tPamPriemeryNaNahradu.Priemer), NameOf(tPamPriemeryNaNahradu.Importovane)),
                                           lPrac.Oid, lAktRok, lKvartal, 0, True)))
                        ' Imported averages take precedence and keep PoleD8 as summed above; the
                        ' estimate below is tried only otherwise.
                        If JePriemerImportom > 0 Then
                            lpripr.Pole9 = "Importované"
                        Else
                            ' Only when the summed worked value is at most 170 is PoleD8 replaced
                            ' by the current month's PriemerNaNahradu, and then only if that is
                            ' positive.
                            If lzuctovaneDny <= 170 Then ' Predpokladaný výpočet priemeru zo mzdy vypočítanej v ROT 
                                Dim ldPriemerNaNahradu As Decimal
                                ldPriemerNaNahradu = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.PriemerNaNahradu))),
                                                              CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}=?",
                                                              NameOf(tPamMzdyVypocet.PracPomer), NameOf(XPObjectBase.Oid),
                                                              NameOf(tPamMzdyVypocet.Rok),
                                                              NameOf(tPamMzdyVypocet.Mesiac)),
                                                              lPrac.Oid, lAktRok, AplikaciaData.ROT.Obdobie)))
                                If ldPriemerNaNahradu > 0 Then
                                    lpripr.Pole9 = "Predpokl.výp."
                                    lpripr.PoleD8 = ldPriemerNaNahradu
                                End If
                            End If
                        End If
                        ' Appends the row to the collection created by
                        ' PripravMainKolekciuPodlaTypu.
                        MainCollection.Add(lpripr)
                    Next

                    Dim lSorting As New SortingCollection()
                    ' The same report layout is used for every sort choice.
                    Dim lReport As String = "RPT_NahradyPodlaCislaPP"
                    ' A value matching no case leaves lSorting empty, so the rows keep the
                    ' collection's order.
                    Select Case CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery)
                        Case enumTriedeniePriemery.ČíslaPP
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.PoleCisloPP)}", SortingDirection.Ascending))
                        Case enumTriedeniePriemery.Priezviska
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.Pole2)}", SortingDirection.Ascending))
                        Case enumTriedeniePriemery.HS_ČíslaPP
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.Pole3)}", SortingDirection.Ascending))
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.PoleCisloPP)}", SortingDirection.Ascending))
                        Case enumTriedeniePriemery.HS_Priezviska
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.Pole3)}", SortingDirection.Ascending))
                            lSorting.Add(New SortProperty($"{NameOf(tTlacak.Pole2)}", SortingDirection.Ascending))
                    End Select
                    ' Sorting is applied after all rows are added, so it covers the whole
                    ' collection.
                    MainCollection.Sorting = lSorting
                    PripravReport(lReport, oTlacakTree.NodeNazov)

                Case 164 ' Denný vymeriavací základ
                    NoMainCollection = True
                    ' For ParentIndex 164 this call runs only the preparation and base steps. The
                    ' collection it would build is replaced a few lines below.
                    PripravMainKolekciuPodlaTypu(CInt(odkial), GetType(tPamMzdyVypocet))
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Denný vymeriavací základ"
                    parentTlacakParam.objtParametreReport.Popis = String.Format("na : {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim(), AplikaciaData.ROT.AppRok.Rok)
                    Dim SortProperty As SortProperty = Nothing
                    Dim SortProperty2 As SortProperty = Nothing
                    ' Case Else falls back to the relation number, so SortProperty is never
                    ' Nothing here. SortProperty2 is set only for the two HS choices.
                    Select Case CType(BImageComboBoxEditTriedenie.EditValue, enumTriedeniePriemery)
                        Case enumTriedeniePriemery.ČíslaPP
                            SortProperty = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Cislo)}", SortingDirection.Ascending)
                        Case enumTriedeniePriemery.Priezviska
                            SortProperty = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tOsoba.PriezviskoMenoTitul)}", SortingDirection.Ascending)
                        Case enumTriedeniePriemery.HS_ČíslaPP
                            SortProperty = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(tHS.Cislo)}", SortingDirection.Ascending)
                            SortProperty2 = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Cislo)}", SortingDirection.Ascending)
                        Case enumTriedeniePriemery.HS_Priezviska
                            SortProperty = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(tHS.Cislo)}", SortingDirection.Ascending)
                            SortProperty2 = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tOsoba.PriezviskoMenoTitul)}", SortingDirection.Ascending)
                        Case Else
                            SortProperty = New SortProperty($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Cislo)}", SortingDirection.Ascending)
                    End Select
                    ' Current period month and year only, unlike branch 157, which uses the
                    ' previous quarter.
                    MainCollection = New XPCollectionSunDisplay(Uow, GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", Uow.AplikaciaData.ROT.Obdobie, Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                    MainCollection.Sorting.Add(SortProperty)
                    ' pridanie dalšieho zoradenia 
                    If Not SortProperty2 Is Nothing Then MainCollection.Sorting.Add(SortProperty2)

                    ' Report is prepared after the collection and its sorting are in place.
                    PripravReport("RPT_PAM_DennyVymZaklad", oTlacakTree.NodeNazov)
            End Select
        End If
        ' Returns True even when the base Tlac returned False and nothing was printed.
        Return True
    End Function

End Class
End Namespace
