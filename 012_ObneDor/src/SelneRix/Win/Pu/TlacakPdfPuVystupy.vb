' Produces PDF output by filling PDF templates with FDF data, for tUctZavVykaz and
' tDanovePriznanieVykaz records, with the parent index of the chosen print tree item deciding
' which. Tlac lets the base class run first. It then builds the record collection from the grid
' selection of the allowed panel, or over the whole type, and stores it in SelectedCollection. It
' picks template file names from the record's definition type or from the application year, and
' hands one record to a print helper. Each helper points the ExportToFdfPu exporter at the panel
' or unit of work plus that collection, sets the record as the export source, resolves a target
' path and calls the base TlacFDFPolozkuPU. PoShowGroup binds the lookup whose chosen record
' supplies that path.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data.DataSpolFun
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.SelneRix.Data.Pu

Namespace SelneRix.Win.Pu
''' <summary>
''' PDF variant of the print form; the base TlacSelneRix supplies Uow, oTlacakTree,
''' oTlacakParametreSelneRix, lExportPDF and TlacFDFPolozkuPU used throughout.
''' </summary>
Public Class TlacakPdfPuVystupy
    Inherits TlacakSelneRix

    ''' <summary>
    ''' Read once when the form is constructed; every year-dependent decision in Tlac uses
    ''' AplikaciaData.ROT.AppRok.Rok from this reference.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData
    ''' <summary>
    ''' Shared state between Tlac and the print helpers: Tlac fills it before calling a helper, and
    ''' the helper passes it to the exporter and, in one case, reads its single record for the save
    ''' path.
    ''' </summary>
    Dim SelectedCollection As XPCollectionSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runtime constructor; the parameterless one above only initializes designer components and
    ''' leaves the print type and exporter unset.
    ''' </summary>
    Public Sub New(lParamParSelneRix As TlacakParametreSelneRix,
                   lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TypTlacenia = eTypTlaceniaTlacak.PDF
        ' This exporter instance is what every print helper reconfigures through SetSourceObject
        ' and sourceObject before calling TlacFDFPolozkuPU.
        Me.lExportPDF = New ExportToFdfPu()

    End Sub

    ''' <summary>
    ''' Returns True on every path, including when a warning ends the print early and when the base
    ''' Tlac returns False and nothing is printed.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace,
                                    cotlacim As eTypTlace) As Boolean
        ' The temp directory is set before MyBase.Tlac runs, so the base print already sees it.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.eRegSAPI, EnumDefDir.TempDir)
        Dim arrIndexTlacPU = {TlacakRegIndexy.Zavierka_UZ_vyk,
                                TlacakRegIndexy.Zavierka_UZENG_vyk,
                                TlacakRegIndexy.Zavierka_UZGER_vyk,
                                TlacakRegIndexy.Zavierka_UZ_pozn}
        ' For the four closing-statement indexes the base class is told not to strip diacritics
        ' from paths; the flag is only ever set to False here, never restored.
        If arrIndexTlacPU.Contains(oTlacakTree.ParentIndex) Then
            OdstranDiaktritikuCesty = False
        End If
        ' All record-specific work happens only after the base print succeeds.
        If MyBase.Tlac(odkial, cotlacim) Then
            Dim IDnaUlozenie As String
            Select Case oTlacakTree.ParentIndex
                Case TlacakRegIndexy.Zavierka_UZ_vyk
                    ' Built from the grid selection when the print comes from the allowed panel,
                    ' otherwise over the whole tUctZavVykaz type.
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreSelneRix, oTlacakTree) 'obsahuje kolekciu oznacenych, alebo vsetky
                    ' An empty collection stops the print with a warning; later code indexes item
                    ' 0 and relies on this check.
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    IDnaUlozenie = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    IDnaUlozenie = String.Empty

                    ' Only the first record's definition type picks the template pair, e.g.
                    ' PodvojnePucoviodstvoVyrocnaSprEx selects the UZMUJ-14 files. A type matching
                    ' none of the three branches prints nothing and Tlac still returns True.
                    Select Case CType(SelectedCollection(0), tUctZavVykaz).Definicia.TypVykazu
                        Case eUctZavTypDefinicie.PodvojnePucoviodstvoPoznamky,
                             eUctZavTypDefinicie.PodvojnePucoviodstvoVyrocnaSprEx
                            TlacPolozkuZKolekciePoloziekUctZavVykaz(CType(SelectedCollection(0), tUctZavVykaz), IDnaUlozenie, "UZMUJ-14-print-edit-save.pdf", "UZMUJ-14-c.fdf", "UZMUJ-14-print-edit-save.pdf", "UZMUJ-14-c.fdf", True, TlacakRegIndexy.Zavierka_UZ_vyk, odkial)

                        Case eUctZavTypDefinicie.PodvojnePucoviodstvo, eUctZavTypDefinicie.PodvojnePucoviodstvoVyrocnaSpr
                            TlacPolozkuZKolekciePoloziekUctZavVykaz(CType(SelectedCollection(0), tUctZavVykaz), IDnaUlozenie, "UZPOD-14-print-edit-save.pdf", "UZPOD-14-c.fdf", "UZPOD-14-print-edit-save.pdf", "UZPOD-14-c.fdf", True, TlacakRegIndexy.Zavierka_UZ_vyk, odkial)

                        Case eUctZavTypDefinicie.NadacneUzivNakladanieSMajetkom
                            TlacPolozkuZKolekciePoloziekUctZavVykaz(CType(SelectedCollection(0), tUctZavVykaz), IDnaUlozenie, "UZNUJ-21-print-edit-save.pdf", "UZNUJ-21-c.fdf", "UZNUJ-21-print-edit-save.pdf", "UZNUJ-21-c.fdf", True, TlacakRegIndexy.Zavierka_UZ_vyk, odkial)
                    End Select

                Case TlacakRegIndexy.Zavierka_UZENG_vyk
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreSelneRix, oTlacakTree) 'obsahuje kolekciu oznacenych, alebo vsetky
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' English output is refused only for the PodvojnePucoviodstvoPoznamky type;
                    ' every other type uses the UZPOD-14-ENG templates.
                    If CType(SelectedCollection(0), tUctZavVykaz).Definicia.TypVykazu = eUctZavTypDefinicie.PodvojnePucoviodstvoPoznamky Then
                        Info.Vystraha("Anglické PDF iba pre podnikateľskú závierku!")
                        Return True
                    End If

                    IDnaUlozenie = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    IDnaUlozenie = String.Empty

                    TlacPolozkuZKolekciePoloziekUctZavVykaz(CType(SelectedCollection(0), tUctZavVykaz), IDnaUlozenie, "UZPOD-14-ENG-print-edit-save.pdf", "UZPOD-14-ENG-c.fdf", "UZPOD-14-ENG-print-edit-save.pdf", "UZPOD-14-ENG-c.fdf", True, TlacakRegIndexy.Zavierka_UZENG_vyk, odkial)

                Case TlacakRegIndexy.Zavierka_UZGER_vyk
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreSelneRix, oTlacakTree) 'obsahuje kolekciu oznacenych, alebo vsetky
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' Same rule as the English branch, with the German templates.
                    If CType(SelectedCollection(0), tUctZavVykaz).Definicia.TypVykazu = eUctZavTypDefinicie.PodvojnePucoviodstvoPoznamky Then
                        Info.Vystraha("Nemecké PDF iba pre podnikateľskú závierku!")
                        Return True
                    End If

                    IDnaUlozenie = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    IDnaUlozenie = String.Empty

                    TlacPolozkuZKolekciePoloziekUctZavVykaz(CType(SelectedCollection(0), tUctZavVykaz), IDnaUlozenie, "UZPOD-14-GER-print-edit-save.pdf", "UZPOD-14-GER-c.fdf", "UZPOD-14-GER-print-edit-save.pdf", "UZPOD-14-GER-c.fdf", True, TlacakRegIndexy.Zavierka_UZGER_vyk, odkial)

                Case TlacakRegIndexy.Zavierka_UZ_pozn
                    ' Uses the generic builder, which also produces tUctZavVykaz records, and the
                    ' generic helper, which can take the save path from a single selected record.
                    SelectedCollection = PripravKolekciuOznacenychZaznamov(Uow, oTlacakParametreSelneRix, oTlacakTree) 'obsahuje kolekciu oznacenych, alebo vsetky
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' Only the first record is printed: the loop exits after one iteration.
                    For Each polUctZavVykaz As tUctZavVykaz In SelectedCollection
                        IDnaUlozenie = "PoznamkyUZ_" & AplikaciaData.ROT.AppRok.Rok
                        IDnaUlozenie = String.Empty
                        TlacPolozkuZKolekciePoloziek(polUctZavVykaz, IDnaUlozenie, "PoznamkyUZ_2014.pdf", "PoznamkyUZ_2014_data.fdf", "PoznamkyUZ_2014.pdf", "PoznamkyUZ_2014_data.fdf", True, TlacakRegIndexy.Zavierka_UZ_pozn, odkial)
                        Exit For
                    Next

                Case TlacakRegIndexy.DPPO_vyk
                    ' Builds a collection of tDanovePriznanieVykaz records instead of closing
                    ' statements.
                    SelectedCollection = PripravKolekciuOznacenychZaznamovDPPO(Uow, oTlacakParametreSelneRix, oTlacakTree) 'obsahuje kolekciu oznacenych, alebo vsetky
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    For Each polDPPO As tDanovePriznanieVykaz In SelectedCollection
                        ' The directory name becomes "DPPO_" plus the year, e.g. year "2023" gives
                        ' "DPPO_2023".
                        IDnaUlozenie = "_" & AplikaciaData.ROT.AppRok.Rok
                        ' The year is matched as a string: "2022" and "2023" share the 2022
                        ' templates, and any year not listed, e.g. "2019", falls to Case Else and
                        ' uses the 2024 templates.
                        Select Case AplikaciaData.ROT.AppRok.Rok
                            Case "2024"
                                TlacPolozkuZKolekciePoloziekDPPO(polDPPO, "DPPO" & IDnaUlozenie, "DPPO_2024.pdf", "DPPO_2024_data.fdf", "DPPO_2024.pdf", "DPPO_2024_data.fdf", True, TlacakRegIndexy.DPPO_vyk, odkial)
                            Case "2022", "2023"
                                TlacPolozkuZKolekciePoloziekDPPO(polDPPO, "DPPO" & IDnaUlozenie, "DPPO_2022.pdf", "DPPO_2022_data.fdf", "DPPO_2022.pdf", "DPPO_2022_data.fdf", True, TlacakRegIndexy.DPPO_vyk, odkial)
                            Case "2021"
                                TlacPolozkuZKolekciePoloziekDPPO(polDPPO, "DPPO" & IDnaUlozenie, "DPPO_2021.pdf", "DPPO_2021_data.fdf", "DPPO_2021.pdf", "DPPO_2021_data.fdf", True, TlacakRegIndexy.DPPO_vyk, odkial)
                            Case "2020"
                                TlacPolozkuZKolekciePoloziekDPPO(polDPPO, "DPPO" & IDnaUlozenie, "DPPO_2020.pdf", "DPPO_2020_data.fdf", "DPPO_2020.pdf", "DPPO_2020_data.fdf", True, TlacakRegIndexy.DPPO_vyk, odkial)
                            Case Else
                                TlacPolozkuZKolekciePoloziekDPPO(polDPPO, "DPPO" & IDnaUlozenie, "DPPO_2024.pdf", "DPPO_2024_data.fdf", "DPPO_2024.pdf", "DPPO_2024_data.fdf", True, TlacakRegIndexy.DPPO_vyk, odkial)
                        End Select
                        ' As with the notes branch, only the first tax record is printed.
                        Exit For
                    Next

            End Select

        End If
        Return True
    End Function

#Region "tlac vyuziva kolekciu oznacenych zaznamov z gridu"
    'vrati kolekciu oznacenych priamo zo selekcie alebo vsetkych, ak je tlac po spusteni aplikacie, alebo bez oznacenych 
    Private Function PripravKolekciuOznacenychZaznamovUctZavVykaz(pUow As UnitOfWorkSelneRix, oTlacakParametreSelneRix As TlacakParametreSelneRix, oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun
        ' Returns either the selected grid rows re-read as tUctZavVykaz through the unit of work,
        ' or a collection over the whole type. The grid path is used only when the print was
        ' started from a panel whose type equals the tree item's allowed panel type.
        Dim lTypeObj As Type = GetType(tUctZavVykaz)
        Dim lCollection As XPCollectionSun
        Dim lListOznacenych() As Integer
        Dim lGridViewObj As tUctZavVykaz
        Dim llItemUctZavVykaz As tUctZavVykaz = Nothing

        ' Without a unit of work from the caller a new one is created for this collection alone.
        If pUow Is Nothing Then
            pUow = New UnitOfWorkSelneRix(Me.AplikaciaData)
        End If


        '        'tlac dokladu z evidencie daneho dokladu
        If oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lCollection = New XPCollectionSun(pUow, lTypeObj, False)
            ' GetSelectedRows yields row handles, which GetRow below turns back into row objects.
            lListOznacenych = oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows

            '            'ak neboli oznacene, tak vezme sucasny zaznam..
            If lListOznacenych.Count = 0 Then
                ' With nothing selected, the array grows to one element holding the focused row
                ' handle, so the print uses the current row.
                ReDim Preserve lListOznacenych(0)
                lListOznacenych(0) = oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle
            End If

            'prejdem selection.. a vytvorim kolekciu
            For Each selIndex In lListOznacenych
                lGridViewObj = oTlacakParametreSelneRix.Panel.GridView.GetRow(selIndex)
                If lGridViewObj IsNot Nothing Then
                    ' Each row is looked up again by Oid so the collection holds objects of pUow,
                    ' not the grid's own instances.
                    llItemUctZavVykaz = pUow.FindObject(Of tUctZavVykaz)(CriteriaOperator.Parse("Oid = ?", lGridViewObj.Oid))
                End If

                ' Added even when GetRow returned Nothing, in which case the value from the
                ' previous iteration or the initial Nothing is added.
                lCollection.Add(llItemUctZavVykaz)
            Next

        Else
            lTypeObj = GetType(tUctZavVykaz)
            ' Built with True over the whole type; no records are added here.
            lCollection = New XPCollectionSun(pUow, lTypeObj, True)
        End If

        Return lCollection

    End Function

    ''' <summary>
    ''' Same steps and result type as the tUctZavVykaz builder above; Tlac uses it only for the
    ''' notes print.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamov(pUow As UnitOfWorkSelneRix, oTlacakParametreSelneRix As TlacakParametreSelneRix, oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun
        Dim lTypeObj As Type = GetType(tUctZavVykaz)
        Dim lCollection As XPCollectionSun
        Dim lListOznacenych() As Integer
        Dim lGridViewObj As tUctZavVykaz
        Dim llItemUctZavVykaz As tUctZavVykaz = Nothing

        If pUow Is Nothing Then
            pUow = New UnitOfWorkSelneRix(Me.AplikaciaData)
        End If


        '        'tlac dokladu z evidencie daneho dokladu
        If oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lCollection = New XPCollectionSun(pUow, lTypeObj, False)
            lListOznacenych = oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows

            '            'ak neboli oznacene, tak vezme sucasny zaznam..
            If lListOznacenych.Count = 0 Then
                ReDim Preserve lListOznacenych(0)
                lListOznacenych(0) = oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle
            End If

            'prejdem selection.. a vytvorim kolekciu
            For Each selIndex In lListOznacenych
                lGridViewObj = oTlacakParametreSelneRix.Panel.GridView.GetRow(selIndex)
                If lGridViewObj IsNot Nothing Then
                    llItemUctZavVykaz = pUow.FindObject(Of tUctZavVykaz)(CriteriaOperator.Parse("Oid = ?", lGridViewObj.Oid))
                End If

                lCollection.Add(llItemUctZavVykaz)
            Next

        Else
            lTypeObj = GetType(tUctZavVykaz)
            lCollection = New XPCollectionSun(pUow, lTypeObj, True)
        End If

        Return lCollection

    End Function

    ''' <summary>
    ''' Same selection-or-whole-type logic as the builders above, but for tDanovePriznanieVykaz,
    ''' looking each selected row up by Oid in pUow.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamovDPPO(pUow As UnitOfWorkSelneRix, oTlacakParametreSelneRix As TlacakParametreSelneRix, oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun
        Dim lTypeObj As Type = GetType(tDanovePriznanieVykaz)
        Dim lCollection As XPCollectionSun
        Dim lListOznacenych() As Integer
        Dim lGridViewObj As tDanovePriznanieVykaz
        Dim llItemDanovePriznanieVykaz As tDanovePriznanieVykaz = Nothing

        If pUow Is Nothing Then
            pUow = New UnitOfWorkSelneRix(Me.AplikaciaData)
        End If


        '        'tlac dokladu z evidencie daneho dokladu
        If oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lCollection = New XPCollectionSun(pUow, lTypeObj, False)
            lListOznacenych = oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows

            '            'ak neboli oznacene, tak vezme sucasny zaznam..
            If lListOznacenych.Count = 0 Then
                ReDim Preserve lListOznacenych(0)
                lListOznacenych(0) = oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle
            End If

            'prejdem selection.. a vytvorim kolekciu
            For Each selIndex In lListOznacenych
                lGridViewObj = oTlacakParametreSelneRix.Panel.GridView.GetRow(selIndex)
                If lGridViewObj IsNot Nothing Then
                    llItemDanovePriznanieVykaz = pUow.FindObject(Of tDanovePriznanieVykaz)(CriteriaOperator.Parse("Oid = ?", lGridViewObj.Oid))
                End If

                lCollection.Add(llItemDanovePriznanieVykaz)
            Next

        Else
            lTypeObj = GetType(tDanovePriznanieVykaz)
            lCollection = New XPCollectionSun(pUow, lTypeObj, True)
        End If

        Return lCollection

    End Function
#End Region

#Region "tlac vyuziva kolekciu oznacenych zaznamov z gridu"
    ''' <summary>
    ''' Prints one tUctZavVykaz record through the base FDF routine. The save path comes from the
    ''' record picked in the lookup if it has one, otherwise from the collection's only record when
    ''' it holds exactly one tUctZavVykaz; lOdkialTlacim is not read.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziek(luctZavVykaz As tUctZavVykaz, lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, lAke As Integer, lOdkialTlacim As Integer)

        ''ak sa ma tlacit z Panelu, pre ktory bola definovana tlac, vies vycistit kolekciu pre tuto tlac z gridu, inak vyuzivaj traditional
        If oTlacakParametreSelneRix IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            ' When printing from the allowed panel the exporter is given the panel, otherwise the
            ' unit of work, each together with SelectedCollection.
            Me.lExportPDF.SetSourceObject(oTlacakParametreSelneRix.Panel, SelectedCollection)
        Else
            Me.lExportPDF.SetSourceObject(Uow, SelectedCollection)
        End If
        ' Set after SetSourceObject, so the single record to print is the last source assigned.
        Me.lExportPDF.sourceObject = luctZavVykaz

        ' Stays empty when neither the lookup nor the single selected record provides a path.
        Dim sCestaNaUlozenieUctZav As String = String.Empty

        If MaHodnotu(Me.BGridLookUpEditXno1.EditValue) Then
            ' A lookup record with an empty CestaNaUlozenieUctZav leaves the path empty, and the
            ' selected record is not consulted in that case.
            If Not String.IsNullOrEmpty(CType(Me.BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav) Then
                sCestaNaUlozenieUctZav = CType(Me.BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav
            End If
        Else
            ' The fallback applies only to exactly one record; with two or more selected the path
            ' stays empty.
            If SelectedCollection IsNot Nothing AndAlso SelectedCollection.Count = 1 AndAlso TypeOf SelectedCollection(0) Is tUctZavVykaz Then
                Dim xTradUctZavVykaz As tUctZavVykaz = DirectCast(SelectedCollection(0), tUctZavVykaz)
                If Not String.IsNullOrEmpty(xTradUctZavVykaz.CestaNaUlozenieUctZav) Then
                    sCestaNaUlozenieUctZav = xTradUctZavVykaz.CestaNaUlozenieUctZav
                End If
            End If
        End If

        ' lShowAfterCreate is passed for two arguments of the base call.
        MyBase.TlacFDFPolozkuPU(sCestaNaUlozenieUctZav, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Same as the generic helper, except that the save path is taken only from the lookup record,
    ''' with no fallback to the selected record.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekUctZavVykaz(lUctZavVykaz As tUctZavVykaz, lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, lAke As Integer, lOdkialTlacim As Integer)

        ''ak sa ma tlacit z Panelu, pre ktory bola definovana tlac, vies vycistit kolekciu pre tuto tlac z gridu, inak vyuzivaj traditional
        If oTlacakParametreSelneRix IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            Me.lExportPDF.SetSourceObject(oTlacakParametreSelneRix.Panel, SelectedCollection)
        Else
            Me.lExportPDF.SetSourceObject(Uow, SelectedCollection)
        End If
        Me.lExportPDF.sourceObject = lUctZavVykaz

        Dim sCestaNaUlozenieUctZav As String = String.Empty

        If MaHodnotu(Me.BGridLookUpEditXno1.EditValue) Then
            If Not String.IsNullOrEmpty(CType(Me.BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav) Then
                sCestaNaUlozenieUctZav = CType(Me.BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav
            End If
        End If

        MyBase.TlacFDFPolozkuPU(sCestaNaUlozenieUctZav, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Tax return variant: the exporter setup is the same, but the lookup is never read, so the
    ''' save path handed to the base routine is always empty.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekDPPO(lDPPO As tDanovePriznanieVykaz, lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, lAke As Integer, lOdkialTlacim As Integer)

        ''ak sa ma tlacit z Panelu, pre ktory bola definovana tlac, vies vycistit kolekciu pre tuto tlac z gridu, inak vyuzivaj traditional
        If oTlacakParametreSelneRix IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            Me.lExportPDF.SetSourceObject(oTlacakParametreSelneRix.Panel, SelectedCollection)
        Else
            Me.lExportPDF.SetSourceObject(Uow, SelectedCollection)
        End If
        Me.lExportPDF.sourceObject = lDPPO

        Dim sCestaNaUlozenieUctZav As String = String.Empty

        MyBase.TlacFDFPolozkuPU(sCestaNaUlozenieUctZav, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub
#End Region 'tlac vyuziva kolekciu oznacenych zaznamov z gridu

    ''' <summary>
    ''' Runs its setup once, guarded by UzInitializoval; the base PoShowGroup is called first.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        If Not UzInitializoval Then
            MyBase.PoShowGroup()
            '        'pre PDFelementy priamo viaze object
            Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)

            ' Left as Nothing, so the lookup source below is not filtered.
            Dim lCriteria As CriteriaOperator = Nothing
            Select Case oTlacakTree.ParentIndex
                ' For the four closing-statement indexes the lookup lists tUctZavVykaz records;
                ' the print helpers read its EditValue as a tUctZavVykaz to find
                ' CestaNaUlozenieUctZav.
                Case TlacakRegIndexy.Zavierka_UZ_vyk,
                         TlacakRegIndexy.Zavierka_UZENG_vyk,
                         TlacakRegIndexy.Zavierka_UZGER_vyk,
                         TlacakRegIndexy.Zavierka_UZ_pozn
                    Me.BLayoutControlItem1.Text = "Doklad:"
                    Dim UctZavVykazSource As New XPServerCollectionSourceSun(Me.Uow, GetType(tUctZavVykaz), lCriteria, False)
                    ' Displays Popis in the editor and shows Popis, ObdobieOd and ObdobieDo as
                    ' dropdown columns.
                    BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", UctZavVykazSource, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")
                Case Else
                    ' For any other index, such as the tax return print, the lookup's layout item
                    ' is hidden.
                    Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End Select

        End If


    End Sub

End Class
End Namespace
