' Prints reports for a tree of print items, in a print panel built on the shared print base class.
' It uses a record chosen in a grid lookup, or the panel's own data. The base class drives the
' flow: PoShowGroup runs when the group is shown, Validator checks that a record is chosen, and
' Tlac runs the base print step and the main collection preparation. Tlac then sends the tree
' item's parent index either to a named report layout or to a PDF preview of the marked devices'
' closed inspection reports. The unit of work set in the constructor, and possibly replaced in
' PoShowGroup, is the session that the PDF lookup queries.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports System.Data.SqlClient

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Win.UTILRep

Namespace EcoSun.Win.Vtz
Public Class TlacakVtz1
    Inherits TlacakEcoSun


    ''' <summary>
    ''' Parameterless constructor that only builds the designer components; it sets neither the
    ''' print type nor a unit of work.
    ''' </summary>
    Sub New()
        MyBase.New()
        ' This call is required by the designer.

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runtime constructor: the base class receives the parameters, tree item and application
    ''' object before the designer components are built.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, _
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        Me.InitializeComponent()

        ' Marks this panel as report-based printing and opens a unit of work on the application's
        ' data layer. PoShowGroup may later replace it, and VytlacPDFRevizneSpravy queries it.
        TypTlacenia = eTypTlaceniaTlacak.Report
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

  
    ''' <summary>
    ''' Picks the output from the tree item's ParentIndex. It returns True whether or not the base
    ''' print step or the collection preparation succeeded, and an index with no matching Case
    ''' prints nothing and still returns True.
    ''' </summary>
    Public Overloads Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Helper bound to this panel and the print-report button; each PripravReport call below
        ' receives it.
        Dim RepHelper As New ReportHelperEcoSun(Me, {eIDTlacitka.TlacitkoTlacitZostavy})

        ' Temporary directory comes from the local default temp path of the application's
        ' configured paths.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.DefaultTmp, EnumDefDir.Lokalny)
        ' The report parameter object is filled before the base check runs. It carries the parent
        ' index as the print id and the tree item's custom layout name, with no tag parameter.
        Dim rpar As New ReportParObjEcoSun
        rpar.idTlace = oTlacakTree.ParentIndex
        rpar.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        rpar.ParamTagRep = Nothing

        ' Both the base print step and the main collection preparation must return True before any
        ' report is chosen; the first failure skips the whole Select.
        If MyBase.Tlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(odkial) Then
                ' Each Case maps one index to one report name. Several indexes share a layout, for
                ' example 9302, 9404, 9502, 9603, 9803, 9904 and 9926 all use the same list
                ' report, while the node name is passed as the title argument.
                Select Case oTlacakTree.ParentIndex
                    Case 9101
                        Me.PripravReport("rptStitokPolozkyZariadenia", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9102
                        Me.PripravReport("rptStitokPolozkyZariadenia51x30", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9103
                        Me.PripravReport("rptStitokPolozkyZariadenia100x39", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9104
                        Me.PripravReport("rptStitokPolozkyZariadenia100x50", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9111
                        ' The one branch that does not build a report: it collects PDF attachments
                        ' and shows them in a preview dialog instead.
                        VytlacPDFRevizneSpravy(odkial, oTlacakTree.Index)
                    Case 9201
                        Me.PripravReport("rptPrehliadkaPHP", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9202
                        Me.PripravReport("rptPrehliadkaHydrantu", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9203
                        Me.PripravReport("rptProtokolUzaveru", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9204
                        Me.PripravReport("rptReviznaSpravaPHP_PravidelnaPrehliadka", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9205
                        Me.PripravReport("rptReviznaSpravaPHP_TlakovaSkuska", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9206
                        Me.PripravReport("rptZaznamyMerani_Prehliadky", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9301
                        Me.PripravReport("rptEvKartaDraha", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9302
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9401
                        Me.PripravReport("rptEvKartaElektro", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9402
                        Me.PripravReport("rptEvKartaElektroRozsirena", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9403
                        Me.PripravReport("rptZariadeniaElektricke_Prehliadky", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9404
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9405
                        Me.PripravReport("rptFakturaciaZariadenia_PrehliadkyPoruchy", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9501
                        Me.PripravReport("rptEvKartaKalibracia", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9502
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9601
                        Me.PripravReport("rptEvKartaNezaradene", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9602
                        Me.PripravReport("rptZariadeniaNezaradene_Prehliadky", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9603
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9701
                        Me.PripravReport("rptEvKartaPHP", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9702
                        Me.PripravReport("rptHromadnaReviznaSpravaPHP", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9703
                        Me.PripravReport("rptStitokPHPZariadenia", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9704
                        Me.PripravReport("rptStitokPHPZariadenia51x30", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9705
                        Me.PripravReport("rptStitokPHPZariadenia100x39", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9706
                        Me.PripravReport("rptStitokPHPZariadenia100x50", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9801
                        Me.PripravReport("rptEvKartaPlynove", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9802
                        Me.PripravReport("rptEvKartaPlynoveRozsirene", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9803
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9901
                        Me.PripravReport("rptEvKartaTlakove", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9902
                        Me.PripravReport("rptEvKartaTlakoveRozsirene", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9903
                        Me.PripravReport("rptZariadeniaTlakove_Prehliadky", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9904
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9911
                        Me.PripravReport("rptStitokZariadenia", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9912
                        Me.PripravReport("rptStitokZariadenia51x30", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9913
                        Me.PripravReport("rptStitokZariadenia100x39", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9914
                        Me.PripravReport("rptStitokZariadenia100x50", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9921
                        Me.PripravReport("rptEvKartaZdvihacie", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9922
                        Me.PripravReport("rptEvKartaZdvihacieRozsirene", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9923
                        Me.PripravReport("rptEvListViazaciehoProstriedkuSK", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9924
                        Me.PripravReport("rptEvListViazaciehoProstriedkuDE", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9925
                        Me.PripravReport("rptEvListViazaciehoProstriedkuEN", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9926
                        Me.PripravReport("rptZoznamVTZ", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9931
                        Me.PripravReport("rptVykazPrace", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9932
                        Me.PripravReport("rptVykazPraceOrganizacie", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9933
                        Me.PripravReport("rptVykazPraceVozidla", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9934
                        Me.PripravReport("rptVykazPraceFaktury", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                    Case 9001
                        Me.PripravReport("rptQRZariadenie", oTlacakTree.NodeNazov, Nothing, Nothing, rpar, RepHelper, False)
                End Select
            End If
        End If
        Return True
    End Function

    Public Overloads Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the base check passes, the panel is not its own and the lookup holds
    ''' a value that converts to Nothing. A value that is not an XPObjectObneDor makes CType throw.
    ''' A failed base check still ends as True.
    ''' </summary>
    Public Overloads Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        ' The base preparation runs first; its result only decides which branch below sets the
        ' final value.
        Dim oOK As Boolean = MyBase.PripravMainKolekciu(odkial)

        If oOK Then

            ' On a panel that is not its own, the record comes from the grid lookup; an empty
            ' lookup leaves the base result unchanged.
            If Not Me.JeToMojPanel Then
                If BGridLookUpEditZaznam.EditValue IsNot Nothing Then
                    Dim lZaznam As XPObjectObneDor = CType(BGridLookUpEditZaznam.EditValue, XPObjectObneDor)

                    If lZaznam IsNot Nothing Then

                    Else
                        oOK = False
                    End If
                End If
            Else
                oOK = True
            End If
        Else
            oOK = True
        End If

        Return oOK
    End Function

    ''' <summary>
    ''' A panel that is not its own needs a selected record in the lookup; otherwise the user sees a
    ''' warning and printing should not go on. Its own panel always passes.
    ''' </summary>
    Public Overloads Overrides Function Validator() As Boolean

        If Not Me.JeToMojPanel Then
            If Not DataSpolFun.MaHodnotu(BGridLookUpEditZaznam.EditValue) Then
                Info.Vystraha("Vyberte záznam")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' The base group display runs first, and only then does a panel that is not its own get a
    ''' fresh unit of work. That new unit of work replaces the constructor's one for later queries.
    ''' </summary>
    Public Overloads Overrides Sub PoShowGroup()
        Dim lObjekt As Object
        MyBase.PoShowGroup()

        If Not Me.JeToMojPanel Then

            Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            lObjekt = Me.oTlacakTree

        End If
    End Sub

    ''' <summary>
    ''' Metóda zobrazí PDF prílohy uzavretých revíznych správ označených zariadení
    ''' </summary>
    ''' <param name="in_Odkial">Odkial</param>
    ''' <param name="in_TlacakIndex">Index tlačáka</param>
    ''' <remarks></remarks>
    Private Sub VytlacPDFRevizneSpravy(ByVal in_Odkial As eGroupNastavenieTlace, ByVal in_TlacakIndex As Integer)
        ' Holds the marked records returned for the current tree item and parameters; the loop
        ' expects every element to be a tZariadenie.
        Dim lcolOznacenePrehliadky As XPCollectionSun
        ' Per-device query result: finished, closed inspections of that device, newest first.
        Dim lOznacenePrehliadky As XPCollectionSun(Of tPrehliadka)
        ' Accumulates at most one PDF attachment per marked device, gathered before the preview
        ' opens.
        Dim lcolPDFPriloha As XPCollectionSun
        Dim lPrehliadka As tPrehliadka = Nothing
        Dim lPriloha As tPriloha = Nothing
        'Triedenie pre kolekciu záznamov prehliadok
        Dim lSortPrehliadka As New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending)


        ' The attachment collection is built on the same unit of work as the queries, so objects
        ' found below can be added to it.
        lcolPDFPriloha = New XPCollectionSun(Uow, GetType(tPriloha), False)

        ' Marked records depend on the panel parameters and the tree item; an empty result leads
        ' to the "no record marked" warning at the end.
        lcolOznacenePrehliadky = TlacakObjektVtz.PripravKolekciuOznacenychZaznamov(Uow, oTlacakParametreEcoSun, oTlacakTree)

        If lcolOznacenePrehliadky.Count > 0 Then

            ' The For Each converts each element to tZariadenie, so an element of another type
            ' throws instead of being skipped.
            For Each lOznacenyObjekt As tZariadenie In lcolOznacenePrehliadky
                ' The criteria text is "(<column> = ? ) AND Dokoncene = True AND
                ' StavReviznejSpravy = ?". The column that links an inspection to a device is
                ' looked up from the device's table name, because that table can vary. Its
                ' parameters are the device itself and the closed state. Sorting by Datum
                ' descending puts the latest closed inspection first.
                lOznacenePrehliadky = New XPCollectionSun(Of tPrehliadka)(Uow, _
                                                            CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(lOznacenyObjekt.ClassInfo.Table.Name, "prehliadkacolumnname")) & " AND Dokoncene = True AND StavReviznejSpravy = ?", lOznacenyObjekt, EnumStavReviznejSpravy.Uzavretá), lSortPrehliadka)
                If lOznacenePrehliadky.Count > 0 Then
                    ' Only the newest closed inspection is used. If it has no PDF attachment,
                    ' older closed inspections of the same device are not tried, so that device
                    ' adds nothing.
                    lPrehliadka = lOznacenePrehliadky(0)

                    If lPrehliadka IsNot Nothing Then

                        ' FindObject returns one attachment linked to the inspection through Uloha
                        ' whose extension equals ".pdf", or Nothing when none matches.
                        lPriloha = Uow.FindObject(Of tPriloha)(CriteriaOperator.Parse("Uloha = ? AND Pripona = ?", lPrehliadka, ".pdf"))

                        If lPriloha IsNot Nothing Then
                            lcolPDFPriloha.Add(lPriloha)
                        End If
                    End If
                End If
            Next

            ' The dialog opens only when at least one attachment was found. For example, three
            ' marked devices where only one has a closed inspection with a PDF give a preview with
            ' that single file.
            If Not IsNothing(lcolPDFPriloha) AndAlso lcolPDFPriloha.Count > 0 Then
                ' The preview receives the application object and the gathered attachments, and
                ' ShowDialog blocks until the user closes it.
                Dim frmPreview As New PdfPreview(Me.oAplikaciaWin, lcolPDFPriloha, Nothing)
                frmPreview.ShowDialog()
            Else
                ' The marked records existed but none produced a PDF; this message differs from
                ' the one below for the case where nothing was marked at all.
                Info.Vystraha("V označených záznamoch neexistuje žiadna uzavretá revízna správa !")
            End If
        Else
            Info.Vystraha("Nebol označený žiadny záznam !")
        End If
    End Sub


End Class
End Namespace
