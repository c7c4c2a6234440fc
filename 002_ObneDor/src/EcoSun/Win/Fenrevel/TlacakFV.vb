' Prints and exports documents chosen in a grid panel or in a lookup editor, picking the report
' layout by the tree node's ParentIndex. Tlac drives the flow: it builds the report parameters,
' calls the base class, fills MainCollection through PripravMainKolekciu, picks the report and
' then may bulk-mark grid rows. The base class then calls UpravDataSource to reload, filter or
' reorder documents before rendering, with DajZoradeneDoklady setting the item order per document.
' ParentIndex 556 skips reporting entirely and writes a CSV of packaging totals through
' ExportObalyCsv. Option Compare Text makes string equality here case-insensitive, for example the
' "FV" agenda test and the "X" mark test.
Option Compare Text
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Fenrevel
Public Class TlacakFV
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Both fields are set only by the parameterized constructor, so the parameterless one leaves
    ''' them Nothing, and PripravMainKolekciu and ExportObalyCsv would then fail on them.
    ''' </summary>
    Dim lObjektRadiaVybery As ObjektRadioVybery
    Dim uPanelSpustenia As ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' Gives the EcoSun application data from the window application; DajNazovPreSubor reads its
    ''' LBA flag.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return oAplikaciaWin.AplikaciaDataEcoSun
        End Get
    End Property
    Public Sub New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The panel passed in the parameters becomes the grid source, and the radio-choice helper is
    ''' built on that same panel, so row selection and data both come from one grid.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        uPanelSpustenia = lParamParEcoSun.Panel
        lObjektRadiaVybery = New ObjektRadioVybery(uPanelSpustenia)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Picks the accounting layout name and is shared by Tlac and ChcemPridatVlastne for index 142,
    ''' so both always resolve to the same layout. Only with the Welbenex flag does the movement
    ''' type matter, read from whichever of the four document panels is active.
    ''' </summary>
    Private Function DajNazovTlacovejZostavyUctovanieFA() As String
        Dim lADE As AplikaciaDataEcosun = oAplikaciaWin.AplikaciaDataEcoSun

        If lADE.SpolocneAppData.Welbenex Then
            Dim lTypPohybu As tDoklad = Nothing
            If TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPe Then
                lTypPohybu = CType(Me.oTlacakParametreEcoSun.Panel, uPanelGridPe).EditDoklad
            ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridVe Then
                lTypPohybu = CType(Me.oTlacakParametreEcoSun.Panel, uPanelGridVe).EditDoklad
            ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPDFD Then
                lTypPohybu = CType(Me.oTlacakParametreEcoSun.Panel, uPanelGridPDFD).EditDoklad
            ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPDFV Then
                lTypPohybu = CType(Me.oTlacakParametreEcoSun.Panel, uPanelGridPDFV).EditDoklad
            End If

            ' A missing edited document maps to 0 and falls to the _TUZ layout; for example, code
            ' 215 gives _ZAH and code 100 gives _TUZ.
            Select Case If(lTypPohybu Is Nothing, 0, lTypPohybu.Typ.TypPohybu.Kod)
                Case 115, 117, 215, 217
                    Return "RPT_FENREVEL_UctovanieFA_LL_ZAH"
                Case Else
                    Return "RPT_FENREVEL_UctovanieFA_LL_TUZ"
            End Select
        Else
            Return "RPT_FENREVEL_UctovanieFA"
        End If
    End Function

    ''' <summary>
    ''' The base class fills the parameters first, and Parameter4 is set afterwards so this value
    ''' wins; the checkbox chooses "Poznamka" over "Nazov".
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        oMemoryParametreRpt.otPrametreRPT.Parameter4 = If(BCheckEditNamiestoNazvuUctuZobrazPoznamku.Checked, "Poznamka", "Nazov")
    End Sub

    ''' <summary>
    ''' Once past the early exits (index 556, missing or invalid packaging parameters), the method
    ''' returns True whether or not a report was produced.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If oTlacakTree.ParentIndex = 556 Then
            Return ExportObalyCsv()
        End If

        ' Stores the report temp directory in the inherited field before any report is prepared.
        tempDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp, EnumDefDir.eRepDir)

        ' A non-empty PDF path from the caller's parameters takes precedence; otherwise the global
        ' setting is used.
        Dim lcestaPreGenerovaniePDF As String = If(Me.parentTlacakParam.oParamPreTlacak?.CestaPreGenerovaniePDF.IsNotEmpty = True, Me.parentTlacakParam.oParamPreTlacak.CestaPreGenerovaniePDF, oAplikaciaWin.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF)

        'ReportEvents 
        Dim reportHelper As ReportHelperEcoSun = New ReportHelperEcoSun(Me, eIDTlacitka.ePZobraz)

        ' By default the documents are filtered by FA = True and rendered with rptFVDL; the index
        ' 555 branch below replaces both.
        Dim lparametre As New ReportParObjEcoSun With {
         .idTlace = oTlacakTree.ParentIndex,
         .Pomcriteria = CriteriaOperator.Parse("FA = ?", True),
         .typReportu = GetType(rptFVDL),
         .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
         .ParamTagRep = Nothing,
         .TypDokladu = eUdalostZaznamuTyp.tDokladFA,
         .RozhodovaciParameter = CType(Me.parentTlacakParam.oParamPreTlacak?.RozhodovaciParameter, Integer),
           .NeotvaratExportTlace = Me.parentTlacakParam?.NeotvaratExportTlace,
           .CestaPreGenerovaniePDF = lcestaPreGenerovaniePDF.AddBs
           }

        ' Packaging printing needs TlacakObalyParametre from the parent; a missing object warns, a
        ' failed validation returns quietly, and either case stops before the base Tlac runs.
        If oTlacakTree.ParentIndex = 555 Then
            Dim lPar As TlacakObalyParametre = TryCast(Me.parentTlacakParam?.AktualnePomocneParametre, TlacakObalyParametre)
            If lPar Is Nothing Then
                ObneDor.Fw.Win.Info.Vystraha("Nie sú dostupné parametre tlače obalov.")
                Return False
            Else
                If Not lPar.Validator Then
                    Return False
                End If
                lparametre.Pomcriteria = lPar.DajCriteria
                lparametre.typReportu = GetType(rptDataEcoSun)
            End If
        End If

        If Me.oTlacakParametreEcoSun?.Panel IsNot Nothing Then
            lparametre.PribalitAjPrilohyKariet = Me.oTlacakParametreEcoSun.Panel.PribalitAjPrilohyKariet
        End If

        ' PripravMainKolekciu must run before DajNazovPreSubor, because the file name is built
        ' from the first document in MainCollection.
        If MyBase.Tlac(odkial, cotlacim) Then
            Dim reportOK As Boolean = False
            If PripravMainKolekciu(odkial) Then
                Dim lNazovSuboru As String = DajNazovPreSubor()

                ' The name built from the LBA setting takes priority; the caller's file name is
                ' used only when that name is empty.
                If lNazovSuboru.IsNotEmpty Then
                    lparametre.NazovSuboru = lNazovSuboru
                ElseIf parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty Then
                    lparametre.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru
                End If
                ' Cases that do not store the PripravReport result leave reportOK False, so only
                ' the cases that assign it can lead to the row marking below. Cases 152 and 153
                ' pass neither parameters nor helper.
                Select Case oTlacakTree.ParentIndex
                    Case 132
                        reportOK = PripravReport("RPT_FENREVEL_FV", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 135
                        reportOK = PripravReport("RPT_FENREVEL_FV_ZM", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 146
                        reportOK = PripravReport("RPT_FENREVEL_FV_CZ", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 136
                        reportOK = PripravReport("RPT_FENREVEL_FV_EN", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 137
                        reportOK = PripravReport("RPT_FENREVEL_FV_DE", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 1372
                        PripravReport("RPT_FENREVEL_FV_DE_zuslachtovak", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 138
                        reportOK = PripravReport("RPT_FENREVEL_FV_HU", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 145
                        reportOK = PripravReport("RPT_FENREVEL_FV_RO", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 142
                        PripravReport(DajNazovTlacovejZostavyUctovanieFA(), oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 331
                        PripravReport("RPT_FENREVEL_FV_xml", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 332
                        PripravReport("RPT_FENREVEL_FV_int", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 152
                        PripravReport("RPT_FENREVEL_ZarucnyList", oTlacakTree.NodeNazov)
                    Case 153
                        PripravReport("RPT_FENREVEL_FV_Penal", oTlacakTree.NodeNazov)
                    Case 555
                        PripravReport("RPT_FENREVEL_ZalohovaneJednorazoveObaly", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                    Case 1600
                        reportOK = PripravReport("RPT_FENREVEL_FV_OpravnyDoklad", oTlacakTree.NodeNazov,,, lparametre, reportHelper)
                End Select

                ' Marking runs only for non-screen output, and only when the helper parameters and
                ' the grid print object are both present.
                If cotlacim <> eTypTlace.eTlacObrazovky Then
                    If reportOK AndAlso Me.parentTlacakParam IsNot Nothing AndAlso Me.parentTlacakParam?.AktualnePomocneParametre IsNot Nothing AndAlso Me.parentTlacakParam?.AktualneParametre?.oTlacakEcoSunZGridu Is Nothing = False Then
                        Dim CheckBoxZrusitX = (CType(Me.parentTlacakParam.AktualnePomocneParametre, TlacakFVparametre)).BCheckEditZrusitX.EditValue
                        Dim pElemetObrazovky As eAkeZaznamyGridu = CType(Me.parentTlacakParam.AktualneParametre.oTlacakEcoSunZGridu, TlacakEcoSunZGriduBase).CoeAkeZaznamyGridu
                        ' Rows get the "HODSZ" mark only when the checkbox holds a real True
                        ' (DBNull counts as off) and the grid choice was rows marked with X.
                        If IsDBNull(CheckBoxZrusitX) = False AndAlso CType(CheckBoxZrusitX, Boolean) AndAlso pElemetObrazovky = eAkeZaznamyGridu.eZOznaceneXkou Then
                            oTlacakParametreEcoSun.Panel.HromadneZnackujRiadky("HODSZ")
                        End If
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' For index 556 the preview button is relabelled, since Tlac routes that index to CSV export
    ''' and not to a preview.
    ''' </summary>
    Public Overrides Sub ZmenTlacitka()
        MyBase.ZmenTlacitka()

        If oTlacakTree.ParentIndex = 556 Then
            Me.parentTlacakParam.cmdNahlad.Text = "Vytvoriť CSV"
        End If
    End Sub

    ''' <summary>
    ''' Writes one CSV row per EAN with paid and free quantity and weight totals for packaging
    ''' lines. The file is opened only after all lines are gathered, so a missing EAN aborts before
    ''' anything is written.
    ''' </summary>
    Private Function ExportObalyCsv() As Boolean
        Dim lParams As TlacakObalyParametre = TryCast(Me.parentTlacakParam?.AktualnePomocneParametre, TlacakObalyParametre)
        If lParams Is Nothing Then
            ObneDor.Fw.Win.Info.Vystraha("Nie sú dostupné parametre exportu obalov.")
            Return False
        End If

        If Not lParams.Validator() Then
            Return False
        End If

        Using lSaveFileDialog = New SaveFileDialog()
            lSaveFileDialog.Title = "Export zálohovaných jednorazových obalov"
            lSaveFileDialog.Filter = "CSV súbor (*.csv)|*.csv"
            lSaveFileDialog.DefaultExt = "csv"
            lSaveFileDialog.AddExtension = True
            lSaveFileDialog.FileName = "Výpis.csv"

            If lSaveFileDialog.ShowDialog(Me.FindForm()) <> DialogResult.OK Then
                Return False
            End If

            Try
                Dim lUow = CType(uPanelSpustenia.Uow, UnitOfWorkEcoSun)
                ' Selects lines of the chosen month whose document has the DL or FA flag and whose
                ' packaging catalog entry is flagged. The "FV" agenda (any letter case) uses
                ' movement type VE with Vydaj; anything else uses PE with Prijem.
                Dim lFilters As CriteriaOperator =
                    CriteriaOperator.Parse("GetMonth(DokladFS.Datum) = ? And DokladFS.Tpoh = ? And (DokladFS.DL = True Or DokladFS.FA = True) And ObalPolozka Is Not Null And ObalPolozka.SkladKarta.Katalog.ZalohovanyJednorazovyObal = True",
                                           lParams.Mesiac,
                                           If(lParams.Agenda = "FV", eTpoh.VE, eTpoh.PE))
                ' Ordinal comparison keeps the output rows sorted by EAN text, with each EAN
                ' mapped to four running totals.
                Dim obaly = New SortedDictionary(Of String, Decimal())(StringComparer.Ordinal)
                Using obalPolozky As New XPCollection(Of tPolFS)(lUow, lFilters)
                    For Each polozka In obalPolozky
                        Dim dokladPE = TryCast(polozka.DokladFS, tDokladPEVE)
                        ' Lines that sit on a collective packaging document are skipped.
                        If dokladPE IsNot Nothing AndAlso dokladPE.TypZbernehoDokladu = eTypZbernyDoklad.eObal Then
                            Continue For
                        End If
                        Dim obal As tPolFS = polozka.ObalPolozka
                        Dim katalog As tKatalog = obal.SkladKarta.Katalog
                        Dim pohyb = If(lParams.Agenda = "FV", obal.Vydaj, obal.Prijem)
                        ' Lines with zero movement in the chosen direction add nothing and do not
                        ' create an EAN row.
                        If pohyb = 0 Then
                            Continue For
                        End If

                        Dim ean As String = (If(katalog.EAN, String.Empty)).Trim()
                        If ean.Length = 0 Then
                            ObneDor.Fw.Win.Info.Vystraha($"Obal {katalog.Cislo} nemá vyplnený EAN. CSV nebolo vytvorené.")
                            Return False
                        End If
                        Dim totals As Decimal() = Nothing
                        If Not obaly.TryGetValue(ean, totals) Then
                            ' New Decimal(3) {} creates four slots, at indexes 0 to 3: paid
                            ' quantity, paid weight, free quantity, free weight.
                            totals = New Decimal(3) {}
                            obaly.Add(ean, totals)
                        End If

                        ' Returnable packaging goes to the free columns (indexes 2 and 3),
                        ' everything else to the paid ones. For example, a returnable movement of
                        ' 3 with Hmotnost 0.5 adds 3 to index 2 and 1.5 to index 3.
                        Dim idx = If(obal.typZJO = eTypZJO.eVratne, 2, 0)
                        totals(idx) += pohyb
                        totals(idx + 1) += pohyb * katalog.Hmotnost
                    Next
                End Using

                ' UTF8Encoding(False) writes no byte-order mark, and False for append overwrites
                ' an existing file.
                Using writer As New StreamWriter(lSaveFileDialog.FileName, False, New System.Text.UTF8Encoding(False))
                    writer.WriteLine("ean;paid_quantity;paid_weight;free_quantity;free_weight")
                    For Each items In obaly
                        ' The invariant culture and the "0.####…" format give a dot separator with
                        ' no trailing zeros, so 1.50 is written as 1.5 and 2.00 as 2.
                        writer.WriteLine($"{items.Key};{String.Join(";", items.Value.Select(Function(hodnota) hodnota.ToString("0.############################", System.Globalization.CultureInfo.InvariantCulture)))}")
                    Next
                End Using
            Catch ex As Exception
                ObneDor.Fw.Win.Info.Vystraha($"CSV súbor sa nepodarilo uložiť.{Environment.NewLine}{ex.Message}")
                Return False
            End Try
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Registers a user-owned copy of the layout for the current node, only in the user-managed
    ''' state. The index-to-layout pairs must match the Select Case in Tlac.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.SpravaUzivatela Then
            Select Case oTlacakTree.ParentIndex
                Case 132
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV")
                Case 135
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_ZM")
                Case 146
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_CZ")
                Case 136
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_EN")
                Case 137
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_DE")
                Case 1372
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_DE_zuslachtovak")
                Case 138
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_HU")
                Case 142
                    PridajVlastne(oTlacakTree, DajNazovTlacovejZostavyUctovanieFA())
                Case 145
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_RO")
                Case 331
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_xml")
                Case 332
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_int")
                Case 152
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZarucnyList")
                Case 153
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_Penal")
                Case 1600
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_FV_OpravnyDoklad")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills MainCollection with the documents to print, and the base class then validates it. The
    ''' collection type follows the panel type and defaults to tDokladVE.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        TypCollection = GetType(tDokladVE)
        If TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPe Then
            TypCollection = GetType(tDokladPE)
        ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPDFD Then
            TypCollection = GetType(tDokladPDFD)
        ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPDFV Then
            TypCollection = GetType(tDokladPDFV)
        ElseIf TypeOf (Me.oTlacakParametreEcoSun.Panel) Is uPanelGridPolFS Then
            TypCollection = GetType(tPolFS)
        End If
        ' A UnitOfWork created earlier, for example by PoShowGroup, is kept; otherwise the panel's
        ' UnitOfWork is used, so the grid rows belong to this session.
        If Uow Is Nothing Then
            Uow = CType(uPanelSpustenia.Uow, UnitOfWorkEcoSun)
        End If

        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

        Select Case lObjektRadiaVybery.VyberZGridu

            ' Row handles come from the radio helper and are resolved against the panel's grid
            ' view.
            Case eAkeZaznamyGridu.eZOznacene
                For Each lRowHandle In lObjektRadiaVybery.OznaceneRiadky
                    MainCollection.Add(DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(lRowHandle))
                Next lRowHandle

            Case eAkeZaznamyGridu.eVsetky
                ' DataRowCount covers data rows only, so group rows are never read.
                For i As Integer = 0 To DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount - 1
                    MainCollection.Add(DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(i))
                Next i

            Case eAkeZaznamyGridu.eZOznaceneXkou
                For i As Integer = 0 To DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount - 1
                    Dim lDoklad As tDoklad = CType(DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(i), tDoklad)
                    ' With Option Compare Text the match is case-insensitive, so a lower-case "x"
                    ' also counts; a null row is skipped through the ?. operator.
                    If (lDoklad?.OznacX = "X") Then
                        MainCollection.Add(lDoklad)
                    End If
                Next i

            Case eAkeZaznamyGridu.eZOznaceneVkou
                Dim lAktualnyUzivatel As String = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.AktualnyUzivatel.Id
                For i As Integer = 0 To DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount - 1
                    Dim lDoklad As tDoklad = CType(DirectCast(uPanelSpustenia.GridView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(i), tDoklad)
                    ' Matches when the current user's Id appears anywhere in OznacVx as a
                    ' substring; a null OznacVx is skipped.
                    If (lDoklad.OznacVx?.Contains(lAktualnyUzivatel)) = True Then
                        MainCollection.Add(lDoklad)
                    End If
                Next i
        End Select
        Dim lOK As Boolean = MyBase.PripravMainKolekciu(odkial)

        If lOK Then
            ' Outside its own panel, the grid selection is replaced by a new collection holding
            ' just the document chosen in the lookup, found by Oid.
            If JeToMojPanel() = False Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    Dim lOP As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If lOP IsNot Nothing Then
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, CriteriaOperator.Parse("Oid = ?", lOP.Oid))
                    Else
                        lOK = False
                    End If
                End If
            Else
                lOK = True
            End If
        Else
            lOK = True
        End If

        Return lOK
    End Function

    ''' <summary>
    ''' Runs on the built report data; index 555 keeps its data untouched.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        If oTlacakTree.ParentIndex = 555 Then
            Return
        End If

        ' Each document is reloaded together with its related objects, and its phone numbers are
        ' prepared for printing, before any reordering.
        For Each lMFS As tDokladFS In rpt.DataSource
            lMFS.DeepReload()
            lMFS.NastavTelefonneCislaPreTlac
        Next
        Dim lRptParDoklad As tParTlacDokladFADL
        Select Case oTlacakTree.ParentIndex
            Case 132, 135, 136, 137, 138, 145, 146, 1600
                lRptParDoklad = DirectCast(rpt.rpt, rptFVDL).RptParDoklad
                ' When the report has no print parameters, the application's FA print settings are
                ' used; if reading them throws, a warning is shown and the data stays unsorted.
                If lRptParDoklad Is Nothing Then
                    Try
                        lRptParDoklad = (CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA)
                    Catch ex As Exception
                        ObneDor.Fw.Win.Info.Vystraha("Nemožno načítať parametre tlače skúste ich nastaviť ešte raz.")
                        Exit Sub
                    End Try

                End If

                Dim lCollectionSun As New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tDokladVE), False)
                For Each lDoklad As tDokladVE In DajZoradeneDoklady(lRptParDoklad.TriedeniePoloziek, lRptParDoklad.TriedenieVzostupne)
                    lCollectionSun.Add(lDoklad)
                Next

                ' The sorted collection is assigned to the wrapper, to the report and to its
                ' collection property, so all three show the same rows.
                rpt.DataSource = lCollectionSun
                rpt.rpt.DataSource = lCollectionSun
                rpt.rpt.XpCollectionSun1 = lCollectionSun
            Case 153
                ' Keeps only penalty invoices. OznamPrazdneData gives this index its own message
                ' when none are left.
                Dim lCollectionSun As New XPCollectionSunDisplay(rpt.rpt.XpCollectionSun1.Session, GetType(tDokladVE), False)
                For Each lMS As Object In rpt.rpt.XpCollectionSun1
                    If DirectCast(lMS, tDokladFS).PenalizacnaFA Then
                        lCollectionSun.Add(lMS)
                    End If

                    rpt.DataSource = lCollectionSun
                    rpt.rpt.DataSource = lCollectionSun
                    rpt.rpt.XpCollectionSun1 = lCollectionSun
                Next


        End Select


    End Sub

    ''' <summary>
    ''' Shows the empty-data message, with a specific one for index 153.
    ''' </summary>
    Public Overrides Sub OznamPrazdneData()
        Select Case oTlacakTree.ParentIndex
            Case 153
                Fw.Win.Info.Oznam("Ani jedna z vybraných faktúr nie je penalizačná.")
            Case Else
                Fw.Win.Info.Oznam("Žiadne dáta pre tlač.")
        End Select
    End Sub

    ''' <summary>
    ''' Accepts only a non-empty XPCollectionSunDisplay; any other type reaches the end of the
    ''' function and returns the Boolean default, False.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then
            If CType(lDataSource, XPCollectionSunDisplay).Count > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the ordered list of documents and sets each document's item sort order from the print
    ''' settings. The sort key maps to PoradieRiadku, Katalog.Cislo or Katalog.Nazov.
    ''' </summary>
    Private Function DajZoradeneDoklady(ByVal pTriedenie As eTriedeniePolozieDokladu, ByVal pZostupne As Boolean) As XPCollection(Of tDokladVE)

        Dim lZoradeneDoklady As New XPCollection(Of tDokladVE)(CType(rpt.rpt.XpCollectionSun1, XPCollection).Session, False)
        Dim lTriedenie As New SortingCollection
        Dim lKritereum As String = String.Empty
        Dim lSmerTriedenia As SortingDirection
        If pZostupne Then
            lSmerTriedenia = SortingDirection.Descending
        Else
            lSmerTriedenia = SortingDirection.Ascending
        End If

        Select Case pTriedenie
            Case eTriedeniePolozieDokladu.PorCislo
                lKritereum = "PoradieRiadku"
            Case eTriedeniePolozieDokladu.CisloTovaru
                lKritereum = "Katalog.Cislo"
            Case eTriedeniePolozieDokladu.NazovTovaru
                lKritereum = "Katalog.Nazov"
        End Select
        For Each lDoklad As tDokladVE In rpt.rpt.DataSource
            Dim lOrigPolZbyernehoDokladu = lDoklad
            ' Documents with movement codes 202, 203 or 204 take the empty branch and are not
            ' added to the result.
            If lDoklad.Typ.TypPohybu.Kod = 202 Or lDoklad.Typ.TypPohybu.Kod = 203 Or lDoklad.Typ.TypPohybu.Kod = 204 Then

            ElseIf CType(lOrigPolZbyernehoDokladu, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.eObal Then
                ' Numbers the items of a collective packaging document into groups. Each item with
                ' no stock card whose note contains "DL:" starts a new group, and the items after
                ' it share its number. For example, notes [DL:1, a, b, DL:2, c] get 1,1,1,2,2, and
                ' items before the first header get 0.
                Dim psrs As Integer = 0
                For Each lMS As tPolFS In From x As tPolFS In lDoklad.Polozky Order By x.PoradieRiadku
                    If lMS.SkladKarta Is Nothing AndAlso
                        (If(lMS.PoznamkaText?.Contains("DL:"), False) Or If(lMS.PoznamkaText?.Contains(", DL:"), False)) Then
                        psrs = psrs + 1
                    End If
                    lMS.PoradiePreTlacVydajky = psrs
                Next

                ' Sorting is by group first and then by the chosen key, always ascending here; the
                ' descending setting applies only in the other branch.
                lTriedenie.Add(New SortProperty("PoradiePreTlacVydajky", SortingDirection.Ascending))
                lTriedenie.Add(New SortProperty(lKritereum, SortingDirection.Ascending))

                CType(lOrigPolZbyernehoDokladu, tDokladFS).Polozky.Sorting = lTriedenie
                lZoradeneDoklady.Add(lOrigPolZbyernehoDokladu)
            Else
                ' Ordinary documents sort their items by the chosen key in the chosen direction.
                lTriedenie.Add(New SortProperty(lKritereum, lSmerTriedenia))
                CType(lOrigPolZbyernehoDokladu, tDokladFS).Polozky.Sorting = lTriedenie
                lZoradeneDoklady.Add(lOrigPolZbyernehoDokladu)
            End If

        Next
        Return lZoradeneDoklady
    End Function

    ''' <summary>
    ''' Returns the given document as is; the sort arguments are not read.
    ''' </summary>
    Private Function DajZoradenyZbernyDoklad(ByVal pDoklad As tDokladVE, ByVal pTriedenie As eTriedeniePolozieDokladu, ByVal pZostupne As Boolean) As tDokladVE

        Return pDoklad

    End Function

    ''' <summary>
    ''' Outside its own panel, a document must be chosen in the lookup before printing; inside the
    ''' panel no check is made here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If JeToMojPanel() = False Then
            If Not MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                ObneDor.Fw.Win.Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Outside its own panel, opens a new UnitOfWork and binds the lookup to a server-mode source
    ''' of FA = True tDokladVE documents, showing Cislo and Organizacia.Nazov. PripravMainKolekciu
    ''' later reuses this UnitOfWork.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If JeToMojPanel() = False Then
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim lFiltr As CriteriaOperator = CriteriaOperator.Parse("FA = ?", True)
            Dim sas As New XPServerCollectionSourceSun(Uow, GetType(tDokladVE), lFiltr, False)

            BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Cislo", sas, "", {"Cislo", "Organizacia.Nazov"}, Nothing, 0, "")
        End If

        ' The lookup's layout item is shown only outside the own panel, matching the checks in
        ' Validator and PripravMainKolekciu.
        LayoutControlItemKAZUAL.Visibility = If(JeToMojPanel(), DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
        Me.InitControls()
    End Sub

    ''' <summary>
    ''' Builds a file name only when the LBA flag is set and the collection holds tDokladVE;
    ''' otherwise it returns an empty string so Tlac falls back to the caller's name. It reads the
    ''' first document in MainCollection.
    ''' </summary>
    Public Function DajNazovPreSubor() As String
        Dim navrat As String = String.Empty
        If ADE.SpolocneAppDataEcoSun.LBA Then
            If MainCollection IsNot Nothing Then
                If Me.TypCollection Is GetType(tDokladVE) Then
                    Dim lDoklad As tDokladVE = CType(MainCollection.Item(0), tDokladVE)
                    Dim lOzacenieObchodnikaAleboSklad = lDoklad.Organizacia.Nazov
                    ' The organization name is cut at its first space: an organization "Alfa Beta"
                    ' on invoice 123 gives "FA LBA 123 - Alfa".
                    If lOzacenieObchodnikaAleboSklad.Contains(" ") Then
                        lOzacenieObchodnikaAleboSklad = lDoklad.Organizacia.Nazov.Substring(0, lDoklad.Organizacia.Nazov.IndexOf(" "), True, True)
                    End If
                    navrat = $"FA LBA {lDoklad.CisloFa} - {lOzacenieObchodnikaAleboSklad}"
                End If
            End If
        End If
        Return navrat
    End Function
End Class
End Namespace
