' Prepares and prints a family of ledger, internal result, internal balance, tax-adjustment and
' account-inventory reports from one print panel. Which report runs is chosen by
' oTlacakTree.ParentIndex. PoShowGroup first rebuilds Uow and fills the selection controls, and
' Validator checks the chosen period. Tlac then calls PripravMainKolekciu, which turns the
' controls into period, account-type and stredisko lists and has VypocetTlacakHlavnaKniha fill
' MainCollection. After that Tlac picks a layout name for PripravReport. Uow, lObdobie,
' TypCollection, MainCollection and the report headings are shared state that these steps write
' and later steps read.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Win.Pu
''' <summary>
''' Print panel that adds the account-type, stredisko and grouping choices to the base print panel,
''' and maps each report kind to both a data calculation and a layout name.
''' </summary>
Public Class TlacakPuHlavnaKniha
    Inherits TlacakSelneRix
    Dim AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData
    Dim panel As uPanelGrid
    ''' <summary>
    ''' Text of the selected period range. It is set in PripravMainKolekciu from
    ''' ParametreObdobiaPreUow.dajRozsahObdobi and passed to the calculations that take a plain
    ''' period label.
    ''' </summary>
    Dim lObdobie As String

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Constructor used at run time. It sets report printing mode and its own unit of work, and
    ''' keeps the panel that comes in with the parameters.
    ''' </summary>
    Public Sub New(ByVal lParamParSelneRix As TlacakParametreSelneRix, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)

        InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.Report
        ' This unit of work is replaced by a new one in PoShowGroup, so the queries and
        ' collections built later use that newer instance.
        Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
        panel = lParamParSelneRix.Panel
    End Sub
    ''' <summary>
    ''' On load, narrows the period date mask for some report kinds, and shows the two
    ''' BLayoutControlItem1/2 controls only when the ledger data actually uses the HS reference.
    ''' </summary>
    Private Sub TlacakPuObdobie_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Select Case oTlacakTree.ParentIndex
            Case ObdobiaPuStaleTlace.PU_HlavnaKniha _
            , ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos _
            , ObdobiaPuStaleTlace.PU_HV_ZapocitanieDane _
            , ObdobiaPuStaleTlace.PU_PrehladNedanovychNakladovAVynosov
                ' For these four report kinds the period panel's date fields are masked to "MM".
                ' Other kinds keep the panel's default mask.
                UPanelVyberObdobia1.NastavMaskuPoliDatumov("MM")
            Case Else
        End Select

        Dim queryTHK = New XPQuery(Of tHlavnaKniha)(Uow)

        ' Any() asks whether at least one tHlavnaKniha row has a non-null HS. When none does, the
        ' stredisko-related controls stay hidden.
        Dim maHkHs As Boolean = (From a In queryTHK Where a.HS IsNot Nothing).Any
        If maHkHs Then
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Adds nothing to the base preparation. It only forwards the call.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    ''' <summary>
    ''' Builds the data and then chooses the layout name to print. The layout is picked from the
    ''' report kind and the two check boxes, and the same mapping is repeated in ChcemPridatVlastne.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Parameter object used only by the account-inventory branch, where it passes the tree
        ' item's own layout name through to PripravReport.
        Dim lParamTagRep As ReportParObjSelneRix = New ReportParObjSelneRix With {
            .typReportu = GetType(rptInventarizacia),
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
            .ParamTagRep = Nothing
        }
        ' Nothing is prepared or printed unless the base Tlac agrees.
        If MyBase.Tlac(odkial, cotlacim) Then
            ' When the print comes from this panel, the print source is switched to grid mode
            ' before the collection is built. Both branches then build the collection in the same
            ' way, and its Boolean result is not checked here.
            If JeToMojPanel() Then
                OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
                PripravMainKolekciu(odkial)
            Else
                PripravMainKolekciu(odkial)
            End If

            Select Case (oTlacakTree.ParentIndex)
                ' For the main ledger, each checked option prints its own layout. The
                ' CheckedChanged handlers keep at most one of the two boxes checked, so normally
                ' exactly one of these three reports is printed. Example: only PoStrediskach
                ' checked gives RPT_PU_HlavnaKnihaHospodarskeStrediska.
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha
                    If BCheckEditPoStrediskach.EditValue Then PripravReport("RPT_PU_HlavnaKnihaHospodarskeStrediska", oTlacakTree.NodeNazov)
                    If BCheckEditUctTriedy.EditValue Then PripravReport("RPT_PU_HlavnaKnihaUctTriedy", oTlacakTree.NodeNazov)
                    If (Not BCheckEditPoStrediskach.EditValue And Not BCheckEditUctTriedy.EditValue) Then PripravReport("RPT_PU_HlavnaKniha", oTlacakTree.NodeNazov)
                ' The English and German ledgers have no account-class variant, so only the
                ' stredisko box matters.
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha_EN
                    If BCheckEditPoStrediskach.EditValue Then
                        PripravReport("RPT_PU_HlavnaKnihaHospodarskeStrediska_EN", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_PU_HlavnaKniha_EN", oTlacakTree.NodeNazov)
                    End If
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha_DE
                    If BCheckEditPoStrediskach.EditValue Then
                        PripravReport("RPT_PU_HlavnaKnihaHospodarskeStrediska_DE", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_PU_HlavnaKniha_DE", oTlacakTree.NodeNazov)
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaVysledovka
                    If BCheckEditPoStrediskach.EditValue Then
                        PripravReport("RPT_PU_InternaVysledovkaHospodarskeStrediska", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_PU_InternaVysledovka", oTlacakTree.NodeNazov)
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS
                    PripravReport("RPT_PU_InternaVysledovkaPoHS", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch
                    PripravReport("RPT_PU_InternaVysledovkaPoMesiacoch", oTlacakTree.NodeNazov)
                ' The plain internal balance and its per-month version share one layout pair. They
                ' differ only in the data PripravMainKolekciu builds.
                Case ObdobiaPuStaleTlace.PU_InternaSuvaha, ObdobiaPuStaleTlace.PU_InternaSuvahaPoMesiacoch
                    If BCheckEditPoStrediskach.EditValue Then
                        PripravReport("RPT_PU_InternaSuvahaHospodarskeStrediska", oTlacakTree.NodeNazov)
                    Else
                        PripravReport("RPT_PU_InternaSuvaha", oTlacakTree.NodeNazov)
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS
                    PripravReport("RPT_PU_InternaSuvahaPoHS", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_UctovnyHospodarskyVysledok
                    PripravReport("RPT_PU_UctovnyHospVysledok", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos
                    PripravReport("RPT_PU_HV_NedanNakladVynos", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_HV_ZapocitanieDane
                    PripravReport("RPT_PU_HV_ZapocitanieDane", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_PrehladNedanovychNakladovAVynosov
                    PripravReport("RPT_PU_PrehladNedanovychNakladovAVynosov", oTlacakTree.NodeNazov)
                Case ObdobiaPuStaleTlace.PU_InventarizaciaUctov
                    ' The only branch that passes the extra parameter object and explicit trailing
                    ' arguments to PripravReport.
                    PripravReport("RPT_PU_InventarizaciaUctov", oTlacakTree.NodeNazov, Nothing, Nothing, lParamTagRep, Nothing, False)
            End Select
        End If

        ' Returns True even when MyBase.Tlac declined and nothing was prepared.
        Return True
    End Function
    ''' <summary>
    ''' Registers a user's own layout based on the standard layout that Tlac would print for the
    ''' current report kind and check boxes. Its mapping has to stay in step with the one in Tlac.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        ' Runs only when the tree item is marked as having its own layouts.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha
                    ' Unlike Tlac, this is an If/ElseIf chain, so when both boxes are checked the
                    ' stredisko layout wins and only one layout is added.
                    If BCheckEditPoStrediskach.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaHospodarskeStrediska")
                    ElseIf BCheckEditUctTriedy.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaUctTriedy")
                    Else
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKniha")
                    End If
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha_EN
                    If BCheckEditPoStrediskach.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaHospodarskeStrediska_EN")
                    Else
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKniha_EN")
                    End If
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha_DE
                    If BCheckEditPoStrediskach.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaHospodarskeStrediska_DE")
                    Else
                        PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKniha_DE")
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaVysledovka
                    If BCheckEditPoStrediskach.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_InternaVysledovkaHospodarskeStrediska")
                    Else
                        PridajVlastne(oTlacakTree, "RPT_PU_InternaVysledovka")
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS
                    PridajVlastne(oTlacakTree, "RPT_PU_InternaVysledovkaPoHS")
                Case ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch
                    PridajVlastne(oTlacakTree, "RPT_PU_InternaVysledovkaPoMesiacoch")
                Case ObdobiaPuStaleTlace.PU_InternaSuvaha, ObdobiaPuStaleTlace.PU_InternaSuvahaPoMesiacoch
                    If BCheckEditPoStrediskach.EditValue Then
                        PridajVlastne(oTlacakTree, "RPT_PU_InternaSuvahaHospodarskeStrediska")
                    Else
                        PridajVlastne(oTlacakTree, "RPT_PU_InternaSuvaha")
                    End If
                Case ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS
                    PridajVlastne(oTlacakTree, "RPT_PU_InternaSuvahaPoHS")
                Case ObdobiaPuStaleTlace.PU_UctovnyHospodarskyVysledok
                    PridajVlastne(oTlacakTree, "RPT_PU_UctovnyHospVysledok")
                Case ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos
                    PridajVlastne(oTlacakTree, "RPT_PU_HV_NedanNakladVynos")
                Case ObdobiaPuStaleTlace.PU_HV_ZapocitanieDane
                    PridajVlastne(oTlacakTree, "RPT_PU_HV_ZapocitanieDane")
                Case ObdobiaPuStaleTlace.PU_PrehladNedanovychNakladovAVynosov
                    PridajVlastne(oTlacakTree, "RPT_PU_PrehladNedanovychNakladovAVynosov")
                Case ObdobiaPuStaleTlace.PU_InventarizaciaUctov
                    PridajVlastne(oTlacakTree, "RPT_PU_InventarizaciaUctov")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Accepts or rejects the period selection before printing. Only the Interval selection mode is
    ''' checked, and other modes always pass.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        ' In a calendar year, passing the panel's own input validation is enough.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            If UPanelVyberObdobia1 IsNot Nothing AndAlso UPanelVyberObdobia1.GetSposobVyberuObdobia() = uPanelVyberObdobia.eSposobVyberuObdobia.Interval Then
                Return UPanelVyberObdobia1.ValidateInput()
            Else
                Return True
            End If
        Else
            ' In a non-calendar year, the interval must also lie inside the application's current
            ' accounting year.
            If UPanelVyberObdobia1 IsNot Nothing AndAlso UPanelVyberObdobia1.GetSposobVyberuObdobia() = uPanelVyberObdobia.eSposobVyberuObdobia.Interval Then
                If UPanelVyberObdobia1.ValidateInput() Then
                    ' Each end of the interval is mapped to its accounting year. A date that maps
                    ' to no year gives Nothing, and that is rejected below.
                    Dim Rok1 = Uow.AplikaciaData.ROTDict.RokPreDatum(UPanelVyberObdobia1.VybranyIntervalOd)
                    Dim Rok2 = Uow.AplikaciaData.ROTDict.RokPreDatum(UPanelVyberObdobia1.VybranyIntervalDo)

                    ' Example: the app year is R, the From date falls in year R and the To date
                    ' falls in the next year. Rok2.Rok differs from R, so the user is notified and
                    ' validation fails.
                    If (Rok1 Is Nothing OrElse Rok2 Is Nothing) OrElse (Rok1.Rok <> Uow.AplikaciaData.ROT.AppRok.Rok) OrElse (Rok2.Rok <> Uow.AplikaciaData.ROT.AppRok.Rok) Then
                        Fw.Win.Info.Oznam($"Vybraný dátumový interval nepatrí do účtovného roka {Uow.AplikaciaData.ROT.AppRok.Rok}.")
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Builds an IN criterion over the given property path from the checked items of a checked
    ''' combo. It returns Nothing when no item is checked, which callers read as no stredisko
    ''' filter.
    ''' </summary>
    Public Shared Function DajCriteriaPreStredisko(ByVal in_CheckedComboBoxEditStredisko As DevExpress.XtraEditors.CheckedComboBoxEdit, ByVal in_stlpec As String) As DevExpress.Data.Filtering.CriteriaOperator
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim aCriteria As String = String.Empty
        ' The values are passed as parameters, one "?" placeholder per checked item, rather than
        ' being pasted into the criteria text.
        Dim hodnoty As New List(Of Object)

        'nacitanie strediska z panela
        For Each Item In in_CheckedComboBoxEditStredisko.Properties.Items
            If Item.CheckState Then 'ak je vybrane
                ' A comma goes before every placeholder except the first. Example: two checked
                ' items give "?,?" and the values list holds both item values as strings.
                If Not String.IsNullOrEmpty(aCriteria) Then aCriteria &= ","

                aCriteria &= "?"
                hodnoty.Add(Item.Value.ToString)
            End If
        Next

        If Not String.IsNullOrEmpty(aCriteria) Then
            ' Example: with in_stlpec "HS.CisloNazov" and two checked items, the criterion parses
            ' "HS.CisloNazov IN(?,?)" with those two values bound in order.
            lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{in_stlpec} IN({aCriteria})", hodnoty.ToArray())
        End If

        Return lCriteria
    End Function
    ''' <summary>
    ''' Turns the panel selections into the lists the calculations need and runs the calculation for
    ''' the current report kind. It sets TypCollection and MainCollection, and for the
    ''' tax-adjustment group also the report headings. It returns False only for an empty
    ''' non-calendar period or unreadable inventory parameters.
    ''' </summary>
    Public Overloads Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim vysledok As Boolean = True

        Dim obdobie As ParametreObdobiaPreUow
        Dim zoznamTypovUctu As New List(Of eTypUctu)
        Dim zoznamObdobi As New List(Of Integer)
        Dim zoznamStredisk As New List(Of String)

        ' The account-type and stredisko lists both treat "nothing checked" as "everything in the
        ' combo".
        zoznamTypovUctu = DajZoznamTypovUctu()
        zoznamObdobi = DajZoznamObdobi()
        zoznamStredisk = DajZoznamStredisk()
        ' An empty period list in a non-calendar year means the interval dates could not be mapped
        ' to periods, so printing stops with a notice.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny = False AndAlso zoznamObdobi.Count = 0 Then
            Fw.Win.Info.Oznam($"Vybraný dátumový interval nepatrí do účtovného roka {Uow.AplikaciaData.ROT.AppRok.Rok}.")
            Return False
        End If
        With zoznamObdobi
            ' Uses the first and last entries as the range. This relies on DajZoznamObdobi always
            ' producing ascending periods. Example: {3,4,5} gives a range from 3 to 5.
            obdobie = New ParametreObdobiaPreUow(.Item(0), .Item(.Count - 1))
        End With
        ' The period range is attached to the unit of work before any calculation runs, so the
        ' calculations can read it from Uow.
        Uow.ParamObjekt = obdobie
        lObdobie = obdobie.dajRozsahObdobi

        Select Case (oTlacakTree.ParentIndex)
            ' All three ledger languages share one calculation. Only the layout chosen in Tlac
            ' differs.
            Case ObdobiaPuStaleTlace.PU_HlavnaKniha, ObdobiaPuStaleTlace.PU_HlavnaKniha_EN, ObdobiaPuStaleTlace.PU_HlavnaKniha_DE
                TypCollection = GetType(tTlacakHlavnaKniha)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                ' The ledger header text comes from DajTextObdobiaPreHlavicku, which can add a
                ' date range, whereas the result and balance calculations below receive the plain
                ' lObdobie.
                oVypocet.VypocetHlavnaKniha(BRadioGroupTypHK.SelectedIndex, zoznamTypovUctu, zoznamObdobi, BCheckEditPoStrediskach.EditValue, zoznamStredisk, DajTextObdobiaPreHlavicku(obdobie))
                MainCollection = oVypocet.prehladDokladovCollection
            ' The per-month internal result uses the same calculation as the plain one. The two
            ' kinds differ in layout and in which controls PoShowGroup shows.
            Case ObdobiaPuStaleTlace.PU_InternaVysledovka, ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch
                TypCollection = GetType(tTlacakHlavnaKniha)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetInternaVysledovka(BRadioGroupTypHK.SelectedIndex, zoznamTypovUctu, zoznamObdobi, BCheckEditPoStrediskach.EditValue, zoznamStredisk, lObdobie)
                MainCollection = oVypocet.prehladDokladovCollection
            Case ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS
                TypCollection = GetType(tTlacakHlavnaKniha)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetInternaVysledovkaPoHS(BRadioGroupTypHK.SelectedIndex, zoznamTypovUctu, zoznamObdobi, BCheckEditPoStrediskach.EditValue, zoznamStredisk, DajTextObdobiaPreHlavicku(obdobie))
                MainCollection = oVypocet.prehladDokladovCollection
            Case ObdobiaPuStaleTlace.PU_InternaSuvaha, ObdobiaPuStaleTlace.PU_InternaSuvahaPoMesiacoch
                TypCollection = GetType(tTlacakHlavnaKniha)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetInternaSuvaha(BRadioGroupTypHK.SelectedIndex, zoznamTypovUctu, zoznamObdobi, BCheckEditPoStrediskach.EditValue, zoznamStredisk, lObdobie)
                MainCollection = oVypocet.prehladDokladovCollection
            Case ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS
                TypCollection = GetType(tTlacakHlavnaKniha)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetInternaSuvahaPoHS(BRadioGroupTypHK.SelectedIndex, zoznamTypovUctu, zoznamObdobi, BCheckEditPoStrediskach.EditValue, zoznamStredisk, DajTextObdobiaPreHlavicku(obdobie))
                MainCollection = oVypocet.prehladDokladovCollection
            ' The four tax-adjustment kinds build their own tTlacak collection, hand it to the
            ' calculation to fill, and then write the report headings here.
            Case ObdobiaPuStaleTlace.PU_UctovnyHospodarskyVysledok
                Dim CriteriaOperatorStrediskoPanel As DevExpress.Data.Filtering.CriteriaOperator
                ' The stredisko filter is built against the HS.CisloNazov path, which matches the
                ' CisloNazov text that NastavComboHS put into the combo.
                CriteriaOperatorStrediskoPanel = DajCriteriaPreStredisko(BCheckedComboBoxEditHS, $"{NameOf(tHlavnaKniha.HS)}.{NameOf(tHS.CisloNazov)}")
                TypCollection = GetType(tTlacak)
                ' A new, empty collection is created first, because these calculations fill the
                ' collection they are given rather than exposing their own.
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                ' Passes 0 where the other result kinds pass oTlacakTree.Index.
                oVypocet.VypocetUctovnyHospodarskyVysledok(MainCollection, zoznamObdobi, zoznamStredisk, lObdobie, CriteriaOperatorStrediskoPanel, 0)
                ' Nadpis2 is reset before it is built. Example: periods {3,4,5} give "3 - 5 / "
                ' followed by the app year, and a single period 7 gives "7 / " followed by the
                ' year.
                parentTlacakParam.objtParametreReport.Nadpis2 = String.Empty
                parentTlacakParam.objtParametreReport.Nadpis2 += zoznamObdobi.Item(0).ToString
                If zoznamObdobi.Count > 1 Then
                    parentTlacakParam.objtParametreReport.Nadpis2 += (" - " & zoznamObdobi.Item(zoznamObdobi.Count - 1).ToString)
                End If
                parentTlacakParam.objtParametreReport.Nadpis2 += " / " & Uow.AplikaciaData.ROT.AppRok.Rok
                ' When strediska are selected, Nadpis1 lists their combo values in combo order,
                ' separated by commas. When none are checked, it is cleared.
                If Not CriteriaOperatorStrediskoPanel Is Nothing Then
                    Dim mesacNazvy As String = String.Empty
                    For Each Item In BCheckedComboBoxEditHS.Properties.Items
                        If Item.CheckState Then 'ak je vybrane
                            If Not String.IsNullOrEmpty(mesacNazvy) Then mesacNazvy &= ","
                            mesacNazvy &= $"{Item.Value.ToString}"
                        End If
                    Next
                    parentTlacakParam.objtParametreReport.Nadpis1 = "za strediská: " & mesacNazvy
                Else
                    parentTlacakParam.objtParametreReport.Nadpis1 = String.Empty
                End If
            ' Same steps as the accounting result above, but the tree item's Index is passed to
            ' the calculation.
            Case ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos
                Dim CriteriaOperatorStrediskoPanel As DevExpress.Data.Filtering.CriteriaOperator = DajCriteriaPreStredisko(BCheckedComboBoxEditHS, $"{NameOf(tHlavnaKniha.HS)}.{NameOf(tHS.CisloNazov)}")
                TypCollection = GetType(tTlacak)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetUctovnyHospodarskyVysledok(MainCollection, zoznamObdobi, zoznamStredisk, lObdobie, CriteriaOperatorStrediskoPanel, oTlacakTree.Index)
                parentTlacakParam.objtParametreReport.Nadpis2 = String.Empty
                parentTlacakParam.objtParametreReport.Nadpis2 += zoznamObdobi.Item(0).ToString
                If zoznamObdobi.Count > 1 Then
                    parentTlacakParam.objtParametreReport.Nadpis2 += (" - " & zoznamObdobi.Item(zoznamObdobi.Count - 1).ToString)
                End If
                parentTlacakParam.objtParametreReport.Nadpis2 += " / " & Uow.AplikaciaData.ROT.AppRok.Rok
                If Not CriteriaOperatorStrediskoPanel Is Nothing Then
                    Dim mesacNazvy As String = String.Empty
                    For Each Item In BCheckedComboBoxEditHS.Properties.Items
                        If Item.CheckState Then 'ak je vybrane
                            If Not String.IsNullOrEmpty(mesacNazvy) Then mesacNazvy &= ","
                            mesacNazvy &= $"{Item.Value.ToString}"
                        End If
                    Next
                    parentTlacakParam.objtParametreReport.Nadpis1 = "za strediská: " & mesacNazvy
                Else
                    parentTlacakParam.objtParametreReport.Nadpis1 = String.Empty
                End If
            ' Same heading logic as above, but the collection is filled by the calculation for the
            ' accounted tax.
            Case ObdobiaPuStaleTlace.PU_HV_ZapocitanieDane
                Dim CriteriaOperatorStrediskoPanel As DevExpress.Data.Filtering.CriteriaOperator = DajCriteriaPreStredisko(BCheckedComboBoxEditHS, $"{NameOf(tHlavnaKniha.HS)}.{NameOf(tHS.CisloNazov)}")
                TypCollection = GetType(tTlacak)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                oVypocet.VypocetHospodarskyVysledokZauctDan(MainCollection, zoznamObdobi, zoznamStredisk, lObdobie, CriteriaOperatorStrediskoPanel, oTlacakTree.Index)
                parentTlacakParam.objtParametreReport.Nadpis2 = String.Empty
                parentTlacakParam.objtParametreReport.Nadpis2 += zoznamObdobi.Item(0).ToString
                If zoznamObdobi.Count > 1 Then
                    parentTlacakParam.objtParametreReport.Nadpis2 += (" - " & zoznamObdobi.Item(zoznamObdobi.Count - 1).ToString)
                End If
                parentTlacakParam.objtParametreReport.Nadpis2 += " / " & Uow.AplikaciaData.ROT.AppRok.Rok
                If Not CriteriaOperatorStrediskoPanel Is Nothing Then
                    Dim mesacNazvy As String = String.Empty
                    For Each Item In BCheckedComboBoxEditHS.Properties.Items
                        If Item.CheckState Then 'ak je vybrane
                            If Not String.IsNullOrEmpty(mesacNazvy) Then mesacNazvy &= ","
                            mesacNazvy &= $"{Item.Value.ToString}"
                        End If
                    Next
                    parentTlacakParam.objtParametreReport.Nadpis1 = "za strediská: " & mesacNazvy
                Else
                    parentTlacakParam.objtParametreReport.Nadpis1 = String.Empty
                End If

            Case ObdobiaPuStaleTlace.PU_PrehladNedanovychNakladovAVynosov
                Dim CriteriaOperatorStrediskoPanel As DevExpress.Data.Filtering.CriteriaOperator = DajCriteriaPreStredisko(BCheckedComboBoxEditHS, $"{NameOf(tHlavnaKniha.HS)}.{NameOf(tHS.CisloNazov)}")
                TypCollection = GetType(tTlacak)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                ' MainCollection is passed both as the target and as the last argument.
                oVypocet.PrehladNedanovychVynosovANakladov(MainCollection, zoznamObdobi, zoznamStredisk, lObdobie, CriteriaOperatorStrediskoPanel, MainCollection)
                parentTlacakParam.objtParametreReport.Nadpis2 = String.Empty
                parentTlacakParam.objtParametreReport.Nadpis2 += zoznamObdobi.Item(0).ToString
                If zoznamObdobi.Count > 1 Then
                    parentTlacakParam.objtParametreReport.Nadpis2 += (" - " & zoznamObdobi.Item(zoznamObdobi.Count - 1).ToString)
                End If
                parentTlacakParam.objtParametreReport.Nadpis2 += " / " & Uow.AplikaciaData.ROT.AppRok.Rok
                If Not CriteriaOperatorStrediskoPanel Is Nothing Then
                    Dim mesacNazvy As String = String.Empty
                    For Each Item In BCheckedComboBoxEditHS.Properties.Items
                        If Item.CheckState Then 'ak je vybrane
                            If Not String.IsNullOrEmpty(mesacNazvy) Then mesacNazvy &= ","
                            mesacNazvy &= $"{Item.Value.ToString}"
                        End If
                    Next
                    parentTlacakParam.objtParametreReport.Nadpis1 = "za strediská: " & mesacNazvy
                Else
                    parentTlacakParam.objtParametreReport.Nadpis1 = String.Empty
                End If
            ' Account inventory takes its inventory date from stored print settings instead of
            ' from the period panel.
            Case ObdobiaPuStaleTlace.PU_InventarizaciaUctov
                Dim oParamInventUcty As Object
                TypCollection = GetType(tTlacakHlavnaKniha)
                ' Any failure while reaching the stored parameters, whether a failed cast or an
                ' unset object on the way, is turned into a warning and stops the print.
                Try
                    oParamInventUcty = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacInventarizaciaUctov
                Catch ex As Exception
                    Fw.Win.Info.Vystraha($"Nemožno načítať parametre tlače skúste ich nastaviť ešte raz.")
                    Return False
                End Try

                Dim oVypocet As New VypocetTlacakHlavnaKniha(Uow)
                ' oParamInventUcty is typed Object, so DatumInventarizacie is resolved by late
                ' binding at run time.
                oVypocet.VypocetInventarizaciaUctov(oParamInventUcty.DatumInventarizacie)
                MainCollection = oVypocet.prehladDokladovCollection
        End Select
        Return vysledok
    End Function
    ''' <summary>
    ''' Builds the period part of the heading as the range text, " / " and the app year. In the
    ''' Eurofin application with a shifted, non-calendar year, the ledger and the two per-HS reports
    ''' also get the first and last dates of that period range.
    ''' </summary>
    Private Function DajTextObdobiaPreHlavicku(obdobie As ParametreObdobiaPreUow) As String
        Dim appRok = Uow.AplikaciaData.ROT.AppRok
        Dim CastNadpis2 As String = obdobie.dajRozsahObdobi & " / " & appRok.Rok
        If Uow.AplikaciaData.ROT.Aplikacia = Fw.Base.eAplikaciaTyp.Eurofin AndAlso Uow.AplikaciaData.SpolocneAppData.PosunutyRok AndAlso Not appRok.JeKalendarny Then
            Select Case (oTlacakTree.ParentIndex)
                Case ObdobiaPuStaleTlace.PU_HlavnaKniha,
                    ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS,
                    ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS
                    'zobrazi aj datumovy rozsah iba v ekonom. modeli
                    Dim datumOd = appRok.ZaciatokObdobia(obdobie.ObdobieOd)
                    Dim datumDo = appRok.KoniecObdobia(obdobie.ObdobieDo)
                    CastNadpis2 &= $" – {datumOd:d.M.yyyy} – {datumDo:d.M.yyyy}"
            End Select
        End If
        Return CastNadpis2
    End Function
    ''' <summary>
    ''' Converts the period panel's selection mode into an ascending list of period numbers. An
    ''' empty list can only come from the non-calendar interval branch or from an interval whose end
    ''' month comes before its start month.
    ''' </summary>
    Private Function DajZoznamObdobi() As List(Of Integer)
        Dim zoznamObdobi As New List(Of Integer)
        Select Case UPanelVyberObdobia1.GetSposobVyberuObdobia()
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Vybrane
                ' A single chosen period gives a one-element list.
                zoznamObdobi.Add(UPanelVyberObdobia1.VybraneObdobie)
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky
                ' All periods means 12 months in a calendar year, or the year's own period count
                ' otherwise.
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    For mesiac As Integer = 1 To 12
                        zoznamObdobi.Add(mesiac)
                    Next
                Else
                    For obdobie As Integer = 1 To Uow.AplikaciaData.ROT.AppRok.PocetObdobi
                        zoznamObdobi.Add(obdobie)
                    Next
                End If
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Interval
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Dim mesiacOd As Integer = UPanelVyberObdobia1.VybranyIntervalOd.Month
                    Dim mesiacDo As Integer = UPanelVyberObdobia1.VybranyIntervalDo.Month
                    ' In a calendar year the interval is reduced to months. Example: a From date
                    ' in March and a To date in May give 3, 4, 5. The days inside those months are
                    ' ignored.
                    For mesiac As Integer = mesiacOd To mesiacDo
                        zoznamObdobi.Add(mesiac)
                    Next
                Else
                    Dim obdobieOd As Integer
                    Dim obdobieDo As Integer
                    ' Both interval dates must convert to periods of the current year. If either
                    ' conversion fails, no periods are added, and PripravMainKolekciu then rejects
                    ' the selection.
                    If Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(UPanelVyberObdobia1.VybranyIntervalOd, obdobieOd) Then
                        If Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(UPanelVyberObdobia1.VybranyIntervalDo, obdobieDo) Then
                            For i As Integer = obdobieOd To obdobieDo
                                zoznamObdobi.Add(i)
                            Next
                        End If
                    End If
                End If
            Case Else 'pripad, kedy je aktivny iba jeden mesiacovy navigator
                zoznamObdobi.Add(UPanelVyberObdobia1.VybraneObdobie) 'nechame povodny prvok
        End Select

        Return zoznamObdobi
    End Function
    ''' <summary>
    ''' Reads the checked account types back into enum values. Every combo item is assumed to have
    ''' the "Description - Name" form that PoShowGroup gives it.
    ''' </summary>
    Private Function DajZoznamTypovUctu() As List(Of eTypUctu)
        Dim zoznamTypov As New List(Of eTypUctu)
        Dim Typ As eTypUctu

        For Each Item In BCheckedComboBoxEditTypUctu.Properties.Items
            ' When no item is checked, every item is included.
            If Item.CheckState Or BCheckedComboBoxEditTypUctu.Properties.GetItems.GetCheckedValues.Count = 0 Then
                Dim nazovTypu As String = Item.Value.ToString
                ' Keeps the text before the first '-' and trims it. Example: "Description - Name"
                ' gives "Description", which is then looked up among the enum descriptions.
                nazovTypu = nazovTypu.Substring(0, nazovTypu.IndexOf("-"c)).Trim()
                If Not String.IsNullOrEmpty(nazovTypu) Then
                    ' Builds the description-to-value lookup for eTypUctu. It is rebuilt for each
                    ' included item.
                    Dim enums = ObneDor.Fw.Data.EnumHelper.GetListFromEnumByDescription(GetType(eTypUctu))
                    Typ = enums.Item(nazovTypu)
                    zoznamTypov.Add(Typ)
                End If
            End If
        Next

        Return zoznamTypov
    End Function
    ''' <summary>
    ''' Reads the stredisko values from the HS combo. As with account types, nothing checked means
    ''' every item is included, and empty values are skipped.
    ''' </summary>
    Private Function DajZoznamStredisk() As List(Of String)
        Dim zoznamStredisk As New List(Of String)
        Dim stredisko As String

        For Each Item In BCheckedComboBoxEditHS.Properties.Items
            If Item.CheckState Or BCheckedComboBoxEditHS.Properties.GetItems.GetCheckedValues.Count = 0 Then
                stredisko = Item.Value.ToString
                If Not String.IsNullOrEmpty(stredisko) Then
                    zoznamStredisk.Add(stredisko)
                End If
            End If
        Next

        Return zoznamStredisk
    End Function

    ''' <summary>
    ''' Runs when the panel's group is shown. It replaces Uow, then shows or hides controls and
    ''' fills the stredisko and account-type combos for the current report kind. Saved values are
    ''' loaded last.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        Dim GlobalCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim server As XPServerCollectionSourceSun = Nothing

        MyBase.PoShowGroup()
        ' A fresh unit of work, so the lookups and combo items below come from current data.
        Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)

        Select Case oTlacakTree.ParentIndex
            ' Journal-entry reports keep the selector control and give it a caption. The ledger,
            ' result and balance kinds hide it.
            Case ObdobiaPuStaleTlace.PU_DennikovaPolozka, ObdobiaPuStaleTlace.PU_DennikovaPolozka_EN, ObdobiaPuStaleTlace.PU_DennikovaPolozka_DE
                LayoutControlItemPuVykaz.Text = "Výber denníkovej položky"
            Case ObdobiaPuStaleTlace.PU_HlavnaKniha, ObdobiaPuStaleTlace.PU_HlavnaKniha_EN, ObdobiaPuStaleTlace.PU_HlavnaKniha_DE _
            , ObdobiaPuStaleTlace.PU_InternaVysledovka, ObdobiaPuStaleTlace.PU_InternaSuvaha, ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS, ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch, ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS, ObdobiaPuStaleTlace.PU_InternaSuvahaPoMesiacoch
                LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

        Select Case oTlacakTree.ParentIndex
            Case ObdobiaPuStaleTlace.PU_DennikovaPolozka, ObdobiaPuStaleTlace.PU_DennikovaPolozka_EN, ObdobiaPuStaleTlace.PU_DennikovaPolozka_DE
                ' The journal lookup is bound to a server-mode source over tDennik with no
                ' criteria.
                server = New XPServerCollectionSourceSun(Uow, GetType(tDennik), GlobalCriteria, False)

                SpolFun.BindXpoGridLookup(BGridLookUpEditXno1, "Popis", server, String.Empty, {"CisloDokladu", "Polozka", "DruhDokladu.Druh", "MaDat", "Dal"}, Nothing, 0, "")

            Case ObdobiaPuStaleTlace.PU_HlavnaKniha, ObdobiaPuStaleTlace.PU_HlavnaKniha_EN, ObdobiaPuStaleTlace.PU_HlavnaKniha_DE
                NastavComboHS()

                ' The ledger offers every account type except Nedefinovaný. Each item is added as
                ' "Description - Name", the form DajZoznamTypovUctu parses.
                Dim typyUctu As Array = [Enum].GetValues(GetType(eTypUctu))
                For Each lTypUctu As [Enum] In typyUctu
                    If CType(lTypUctu, eTypUctu) <> eTypUctu.Nedefinovaný Then
                        BCheckedComboBoxEditTypUctu.Properties.Items.Add(Fw.Data.EnumHelper.GetDescription(lTypUctu) & " - " & lTypUctu.ToString())
                    End If
                Next
                ' The defaults, grouping index 0 and per-stredisko printing on, apply only when
                ' the controls hold no value yet.
                If Not DataSpolFun.MaHodnotu(BRadioGroupTypHK.EditValue) Then BRadioGroupTypHK.SelectedIndex = 0
                If Not DataSpolFun.MaHodnotu(BCheckEditPoStrediskach.EditValue) Then BCheckEditPoStrediskach.EditValue = True


            Case ObdobiaPuStaleTlace.PU_InternaVysledovka, ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS, ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch
                NastavComboHS()
                Dim typyUctu As Array = [Enum].GetValues(GetType(eTypUctu))
                For Each lTypUctu As [Enum] In typyUctu
                    ' Internal result reports offer only the expense and revenue account types.
                    If CType(lTypUctu, eTypUctu) <> eTypUctu.Nedefinovaný AndAlso (CType(lTypUctu, eTypUctu) = eTypUctu.Nákladový _
                        Or CType(lTypUctu, eTypUctu) = eTypUctu.Výnosový) Then
                        BCheckedComboBoxEditTypUctu.Properties.Items.Add(Fw.Data.EnumHelper.GetDescription(lTypUctu) & " - " & lTypUctu.ToString())
                    End If
                Next
                If Not DataSpolFun.MaHodnotu(BRadioGroupTypHK.EditValue) Then BRadioGroupTypHK.SelectedIndex = 0
                If Not DataSpolFun.MaHodnotu(BCheckEditPoStrediskach.EditValue) Then BCheckEditPoStrediskach.EditValue = True

                ' The per-month version hides LayoutControlItem1 and its spacer. The other two
                ' result kinds show them again, because the same panel may serve several kinds.
                If oTlacakTree.ParentIndex = ObdobiaPuStaleTlace.PU_InternaVysledovkaPoMesiacoch Then
                    LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
                ' For the per-HS version the control stays in the layout but its content is
                ' hidden.
                If oTlacakTree.ParentIndex = ObdobiaPuStaleTlace.PU_InternaVysledovkaPoHS Then
                    BLayoutControlItem1.ContentVisible = False
                End If


            Case ObdobiaPuStaleTlace.PU_InternaSuvaha, ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS
                NastavComboHS()
                Dim typyUctu As Array = [Enum].GetValues(GetType(eTypUctu))
                For Each lTypUctu As [Enum] In typyUctu
                    ' Internal balance reports offer only the asset and liability account types.
                    If CType(lTypUctu, eTypUctu) <> eTypUctu.Nedefinovaný AndAlso (CType(lTypUctu, eTypUctu) = eTypUctu.Aktívny _
                        Or CType(lTypUctu, eTypUctu) = eTypUctu.Pasívny) Then
                        BCheckedComboBoxEditTypUctu.Properties.Items.Add(Fw.Data.EnumHelper.GetDescription(lTypUctu) & " - " & lTypUctu.ToString())
                    End If
                Next
                If Not DataSpolFun.MaHodnotu(BRadioGroupTypHK.EditValue) Then BRadioGroupTypHK.SelectedIndex = 0
                If Not DataSpolFun.MaHodnotu(BCheckEditPoStrediskach.EditValue) Then BCheckEditPoStrediskach.EditValue = True

                If oTlacakTree.ParentIndex = ObdobiaPuStaleTlace.PU_InternaSuvahaPoHS Then
                    BLayoutControlItem1.ContentVisible = False
                End If

            Case ObdobiaPuStaleTlace.PU_InternaSuvahaPoMesiacoch
                NastavComboHS()
                Dim typyUctu As Array = [Enum].GetValues(GetType(eTypUctu))
                For Each lTypUctu As [Enum] In typyUctu
                    ' The per-month balance also offers the off-balance and opening account types.
                    If CType(lTypUctu, eTypUctu) <> eTypUctu.Nedefinovaný AndAlso (CType(lTypUctu, eTypUctu) = eTypUctu.Aktívny _
                       Or CType(lTypUctu, eTypUctu) = eTypUctu.Pasívny _
                       Or CType(lTypUctu, eTypUctu) = eTypUctu.Podsúvahový _
                       Or CType(lTypUctu, eTypUctu) = eTypUctu.Začiatočný) Then
                        BCheckedComboBoxEditTypUctu.Properties.Items.Add(Fw.Data.EnumHelper.GetDescription(lTypUctu) & " - " & lTypUctu.ToString())
                    End If
                Next
                If Not DataSpolFun.MaHodnotu(BRadioGroupTypHK.EditValue) Then BRadioGroupTypHK.SelectedIndex = 0
                If Not DataSpolFun.MaHodnotu(BCheckEditPoStrediskach.EditValue) Then BCheckEditPoStrediskach.EditValue = True

            ' The tax-adjustment kinds hide the account-type and grouping controls and keep only
            ' the stredisko selection, matching PripravMainKolekciu, which ignores account types
            ' for them.
            Case ObdobiaPuStaleTlace.PU_UctovnyHospodarskyVysledok, ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos, ObdobiaPuStaleTlace.PU_HV_ZapocitanieDane, ObdobiaPuStaleTlace.PU_PrehladNedanovychNakladovAVynosov 'OBDOBIE ROKA-UCTOVNY HOSPODARSKY VYSLEDOK
                LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemTypUctu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BEmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                NastavComboHS()

            ' Account inventory fills the account-type combo but does not call NastavComboHS, so
            ' its stredisko combo gets no items here.
            Case ObdobiaPuStaleTlace.PU_InventarizaciaUctov
                LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BEmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Dim typyUctu As Array = [Enum].GetValues(GetType(eTypUctu))
                For Each lTypUctu As [Enum] In typyUctu
                    If CType(lTypUctu, eTypUctu) <> eTypUctu.Nedefinovaný Then
                        BCheckedComboBoxEditTypUctu.Properties.Items.Add(Fw.Data.EnumHelper.GetDescription(lTypUctu) & " - " & lTypUctu.ToString())
                    End If
                Next
        End Select

        ' Runs last, once every combo has its items and default values.
        HodnotyNacitajVsetky()
    End Sub
    ''' <summary>
    ''' Adds one unchecked item per tHS, ordered by Cislo, whose value is CisloNazov.
    ''' DajZoznamStredisk and DajCriteriaPreStredisko read these values back.
    ''' </summary>
    Private Sub NastavComboHS()
        Dim queryHS = New XPQuery(Of tHS)(Uow)
        Dim qryHS = From a In queryHS Select a Order By a.Cislo
        Dim HSall = qryHS.ToList()

        For Each hk As tHS In HSall
            BCheckedComboBoxEditHS.Properties.Items.Add(hk.CisloNazov, CheckState.Unchecked, True)
        Next
    End Sub
    ''' <summary>
    ''' The stredisko and account-class options exclude each other. Checking one clears the other,
    ''' so Tlac normally sees at most one of them checked.
    ''' </summary>
    Private Sub BCheckEditPoStrediskach_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditPoStrediskach.CheckedChanged
        If BCheckEditPoStrediskach.Checked = True Then
            BCheckEditUctTriedy.Checked = False
        End If
    End Sub
    Private Sub BCheckEditUctTriedy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditUctTriedy.CheckedChanged
        If BCheckEditUctTriedy.Checked = True Then
            BCheckEditPoStrediskach.Checked = False
        End If
    End Sub


End Class
End Namespace
