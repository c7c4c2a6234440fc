' Prints and exports employer notices to health insurers for the application's current payroll
' year and period. Tlac chooses a path from the selected print-tree node. The bulk path runs
' TlacPolozkuCSV: for each insurer with pending notices it can write a CSV, calls
' VytlacOznameniePreZP to render a PDF report, stores the files as insurer attachments and stamps
' the notices as created. Other nodes fill per-insurer PDF forms through VytlacPrislusnuPoistovnu
' and TlacPolozku. MainCollection is shared state that each step reassigns, switching it between
' insurers and notices, so call order matters. PoShowGroup creates the unit of work and the
' insurer list that these calls use.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class TlacakRegistracneListyZP
    Inherits TlacakEcoSun

    Private AplikaciaData As AplikaciaData

    ''' <summary>
    ''' Passed only to SetParams to bind the batch-character combo; it is not assigned anywhere
    ''' here.
    ''' </summary>
    Private EditObject As tPamOznamenieZP 'aktualny riadok

    ''' <summary>
    ''' All insurers. It is the data source of the insurer lookup, and Tlac walks it when no insurer
    ''' is picked.
    ''' </summary>
    Private pomMainCollection As XPCollectionSun = Nothing

    ''' <summary>
    ''' Set by the first bulk run. Until an editor event clears it, a later run only warns instead
    ''' of generating again.
    ''' </summary>
    Private VypocetOznameniZP_Aktualizovany As Boolean = False

    ''' <summary>
    ''' Name of the PDF that the last VytlacOznameniePreZP call produced. It is Nothing when that
    ''' call found no notices, and TlacPolozkuCSV uses that to skip attaching a file.
    ''' </summary>
    Private lNazovSuboru As String = String.Empty

    ''' <summary>
    ''' Preselected notices from the caller. When set, VytlacOznameniePreZP uses them instead of
    ''' querying, and the report is built without an output file path.
    ''' </summary>
    Public lcolVybrataPreTlac As XPCollectionSunDisplay = Nothing

    ''' <summary>
    ''' Parameterless constructor for the designer; it sets no print type and no exporter.
    ''' </summary>
    Public Sub New()

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the designer.
        InitializeComponent()

        ' Form-filling mode. The next line makes ExportToFDFPam the exporter that TlacPolozku and
        ' VytlacOznameniePreZP read their source object from.
        TypTlacenia = eTypTlaceniaTlacak.Vyplnacka

        '---- prepnutie na vyplňačku
        lExportPDF = New ExportToFDFPam

    End Sub

    ''' <summary>
    ''' Always returns True, even when the base print or the collection setup declines.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        ' Sets the working directory before the base print runs.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.SuborTlace, Fw.Base.EnumDefDir.Pracovna)

        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then

                Select Case oTlacakTree.Index
                    Case eTlacest16PAM_Win.OznameniaZP, _
                         eTlacest16PAM_Win.OznameniaZP_Poistovne
                        Dim criteriaZamestnanecTlac As CriteriaOperator = Nothing

                        ' Pending notices are those in the current year and period with no
                        ' creation date yet. TlacPolozkuCSV stamps that date on them.
                        criteriaZamestnanecTlac = CriteriaOperator.Parse("Rok = ? And Mesiac = ? And IsNull(DatumVytvoreniaOznamenia)",
                                                                         CType(AplikaciaData.ROT.AppRok.Rok, Integer),
                                                                         AplikaciaData.ROT.Obdobie)

                        ' v grid lookupe nie je udaj o poistovni vyplneny
                        If IsNothing(BGridLookUpEditZdravPoistovna.EditValue) Then MainCollection = New XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))

                        ' The first press generates and marks the flag. A later press only reports
                        ' whether notices are still pending, until the insurer, batch character or
                        ' CSV option changes.
                        If Not VypocetOznameniZP_Aktualizovany Then
                            VypocetOznameniZP_Aktualizovany = True

                            ' Sum(1) over the matching rows is a row count, so zero means there is
                            ' nothing to send.
                            Dim nPocet As Decimal = Uow.Evaluate(GetType(tPamOznamenieZP), CriteriaOperator.Parse("Sum(1)"), criteriaZamestnanecTlac)

                            If nPocet > 0 Then
                                '--- kedze tlacim vsetky - nastavim cely zoznam poistovni
                                MainCollection = New XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))
                                TlacPolozkuCSV("OznameniaZP_CSV", True, oTlacakTree.Index)
                            Else
                                Info.Vystraha("Nie sú žiadne zmeny pre zdravotné poisťovne!")
                            End If
                        Else

                            Dim nPocet As Decimal = Uow.Evaluate(GetType(tPamOznamenieZP), CriteriaOperator.Parse("Sum(1)"), criteriaZamestnanecTlac)

                            If nPocet > 0 Then
                                Info.Vystraha("Oznámenie pre ZP už bolo vytvorené!")
                            Else
                                Info.Vystraha("Nie sú žiadne zmeny pre zdravotné poisťovne!")
                            End If

                        End If

                    Case eTlacest16PAM_Win.OznameniaZP_Poistovna
                        '---- pracujeme s vybratou kolekciou oznameni
                        If Not lcolVybrataPreTlac Is Nothing Then
                            ' Only the first selected notice decides the insurer code.
                            ' VytlacOznameniePreZP still prints the whole selected collection.
                            Dim polozka As tPamOznamenieZP = CType(lcolVybrataPreTlac(0), tPamOznamenieZP)
                            VytlacOznameniePreZP(polozka.ZdravotnaPoistovna.ZpKodPoistovne, odkial, oTlacakTree.Index, Nothing, Nothing)
                        End If

                    Case Else
                        If Not MaHodnotu(BGridLookUpEditZdravPoistovna.EditValue) Then

                            ' Normally already filled by PoShowGroup. The fallback covers Tlac
                            ' running without it.
                            If IsNothing(pomMainCollection) Then pomMainCollection = New XPCollectionSun(Uow, GetType(tZdravPoistovna))

                            For Each polozka As tZdravPoistovna In pomMainCollection
                                Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ?", polozka.Oid)
                                '--- v MainCollection je vzdy nastavena KONKRETNA poistovna
                                TypCollection = GetType(tZdravPoistovna)
                                ' TlacPolozku reads its insurer from MainCollection, so the
                                ' collection is narrowed to the one insurer of this pass before
                                ' each call.
                                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, lCriteria)

                                ' False suppresses showing each generated form, which would
                                ' otherwise open one window per insurer.
                                VytlacPrislusnuPoistovnu(polozka.ZpKodPoistovne, odkial, oTlacakTree.Index, False)
                            Next

                            Info.Oznam("Vytvorené súbory boli uložené do príloh ku zdravotným poisťovniam.")
                        Else
                            VytlacOznameniePreZP(CType(BGridLookUpEditZdravPoistovna.EditValue, tZdravPoistovna).ZpKodPoistovne, odkial, oTlacakTree.Index, Nothing, Nothing)
                        End If

                End Select
            End If
        End If

        Return True

    End Function

    Public Overrides Function Nahlad(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        ' Runs the base print step before building the preview.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then

                Select Case oTlacakTree.Index
                    Case eTlacest16PAM_Win.OznameniaZP, _
                         eTlacest16PAM_Win.OznameniaZP_Poistovne

                        Info.Cakaj(False, "Pracujem")

                        ' Only seeds the exporter's source object. VytlacOznameniePreZP replaces
                        ' MainCollection with the current year and period query.
                        MainCollection = New XPCollectionSunDisplay(Uow, GetType(tPamOznamenieZP), CriteriaOperator.Parse("IsNull(DatumVytvoreniaOznamenia)"))
                        ' A Nothing ID matches none of the insurer codes, so the generic preview
                        ' report is chosen and no file name with an extension is built.
                        VytlacOznameniePreZP(Nothing, -1, oTlacakTree.Index, Nothing, Nothing)
                End Select

            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Pripravi report oznamenia pre zdravotnu poistovnu
    ''' </summary>
    ''' <param name="in_ID"></param>
    ''' <param name="in_Odkial"></param>
    ''' <param name="in_TlacakIndex"></param>
    ''' <param name="in_Criteria"></param>
    ''' <param name="in_Poistovna"></param>
    ''' <remarks></remarks>
    Private Sub VytlacOznameniePreZP(ByVal in_ID As String, ByVal in_Odkial As eGroupNastavenieTlace, ByVal in_TlacakIndex As Integer, Optional ByVal in_Criteria As CriteriaOperator = Nothing, Optional ByVal in_Poistovna As tZdravPoistovna = Nothing)

        ' Insurer whose code and branch go into Parameter2. It falls back to the exporter's source
        ' object when MainCollection holds an insurer.
        Dim lParameteOdkial As tZdravPoistovna = in_Poistovna

        Dim criteria As CriteriaOperator = in_Criteria

        Dim criteria2 As CriteriaOperator = Nothing

        lExportPDF.SetSourceObject(Uow, MainCollection)

        '' ak nie je poistovna zadana, zoberie sa podla sourceObject
        If IsNothing(in_Poistovna) AndAlso TypeOf lExportPDF.sourceObject Is tZdravPoistovna Then
            lParameteOdkial = CType(lExportPDF.sourceObject, tZdravPoistovna)
        End If

        lNazovSuboru = "HromadneOznamenieZamestnavatela"
        ' The PDF target is the current user's folder, with diacritics removed and created if
        ' missing. TlacPolozkuCSV later attaches and deletes the file from this same directory.
        tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir("OznameniaZamestnavatela", False, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno, "", False)

        criteria2 = CriteriaOperator.Parse(String.Format("{0}=? And {1} = ? And IsNull({2})",
                                                         "Rok",
                                                         "Mesiac",
                                                         "DatumVytvoreniaOznamenia"),
                                           AplikaciaData.ROT.AppRok.Rok,
                                           AplikaciaData.ROT.Obdobie)

        tempUserDirectory = Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)

        Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        If Not IsNothing(in_ID) Then
            ' For example, ID "25" and period 3 give "HromadneOznamenieZamestnavatela_25_"
            ' followed by the year and "_03.pdf", because the period is padded to two digits.
            lNazovSuboru = lNazovSuboru & "_" & in_ID & "_" & Uow.AplikaciaData.ROT.AppRok.Rok & "_" & Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c) & ".pdf"
        End If

        TypCollection = GetType(tPamOznamenieZP)

        ' When the insurer field is shown and filled, it overrides any criteria passed in,
        ' including the per-insurer criteria from TlacPolozkuCSV.
        If LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always AndAlso
            Not IsNothing(BGridLookUpEditZdravPoistovna.EditValue) Then

            criteria = CriteriaOperator.Parse("ZdravotnaPoistovna.Oid=?", CType(BGridLookUpEditZdravPoistovna.EditValue, tZdravPoistovna).Oid)

        End If

        ' The year and period filter always applies to the queried notices. The caller's
        ' selection, when present, is used as given.
        If lcolVybrataPreTlac Is Nothing Then
            MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, GroupOperator.Combine(GroupOperatorType.And, criteria, criteria2))
        Else
            MainCollection = lcolVybrataPreTlac
        End If

        If MaHodnotu(ComboBoxCharakterDavky.EditValue) Then
            parentTlacakParam.objtParametreReport.Parameter1 = ComboBoxCharakterDavky.EditValue.ToString
        Else
            ' "1" is the default batch character when the combo is empty.
            parentTlacakParam.objtParametreReport.Parameter1 = "1"
        End If

        If Not lParameteOdkial Is Nothing Then
            ' The code and branch are concatenated with no separator.
            parentTlacakParam.objtParametreReport.Parameter2 = lParameteOdkial.ZpKodPoistovne & lParameteOdkial.ZpKodPobocky
        End If

        If Not IsNothing(MainCollection) AndAlso
            MainCollection.Count > 0 Then

            ' Codes "25", "24" and "27" each pick an insurer-specific report, which is written to
            ' the user folder only when no preselected collection exists. Any other code, or
            ' Nothing, gives an on-screen preview only.
            Select Case in_ID
                Case "25" 'tlac z menu poistovni pre VSZP 
                    If lcolVybrataPreTlac Is Nothing Then
                        PripravReport("RPT_OznameniePreZP_VSZP", oTlacakTree.NodeNazov, System.IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                    Else
                        PripravReport("RPT_OznameniePreZP_VSZP", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                Case "24" 'tlac z menu poistovni pre DOVERa
                    If lcolVybrataPreTlac Is Nothing Then
                        PripravReport("RPT_OznameniePreZP_DOVERA", oTlacakTree.NodeNazov, System.IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                    Else
                        PripravReport("RPT_OznameniePreZP_DOVERA", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                Case "27" 'tlac z menu poistovni pre UNION
                    If lcolVybrataPreTlac Is Nothing Then
                        PripravReport("RPT_OznameniePreZP_UNION", oTlacakTree.NodeNazov, System.IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                    Else
                        PripravReport("RPT_OznameniePreZP_UNION", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                Case Else
                    PripravReport("RPT_OznameniePreZPNahlad", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            End Select

        Else
            ' Nothing tells TlacPolozkuCSV that no PDF was written, so it skips attaching and
            ' stamping.
            lNazovSuboru = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Vytlaci PDF formular pre poistovnu, ktora je v MainCollection
    ''' </summary>
    ''' <param name="in_ID"></param>
    ''' <param name="in_Odkial"></param>
    ''' <param name="in_TlacakIndex"></param>
    ''' <remarks></remarks>
    Private Sub VytlacPrislusnuPoistovnu(ByVal in_ID As String, ByVal in_Odkial As eGroupNastavenieTlace, ByVal in_TlacakIndex As Integer, Optional ByVal in_ShowAfterCreate As Boolean = True)

        ' Each supported insurer code maps to its own output folder name, blank PDF and FDF
        ' templates, target file names and a fixed type number. Other codes print nothing.
        Select Case in_ID
            Case "25" 'tlac z menu poistovni pre VSZP 
                TlacPolozku("OznameniaVSZP_PDF", "RegistracnyListVSZP2014.pdf", "RegistracnyListVSZP2014_data.fdf", "OznameniePlatitelaVSZP2014.pdf", "OznameniePlatitelaVSZP2014.fdf", in_ShowAfterCreate, 1210, in_Odkial)

            Case "24" 'tlac z menu poistovni pre DOVERa 
                TlacPolozku("OznameniaDOVERA_PDF", "RegistracnyListDOVERA2014.pdf", "RegistracnyListDOVERA2014_data.fdf", "OznameniePlatitelaDOVERA2014.pdf", "OznameniePlatitelaDOVERA2014.fdf", in_ShowAfterCreate, 1220, in_Odkial)

            Case "27" 'tlac z menu poistovni pre UNION 
                TlacPolozku("OznameniaUNION_PDF", "RegistracnyListUNION2014.pdf", "RegistracnyListUNION2014_data.fdf", "OznameniePlatitelaUNION2014.pdf", "OznameniePlatitelaUNION2014.fdf", in_ShowAfterCreate, 1230, in_Odkial)

        End Select

    End Sub

    Private Sub TlacPolozku(ByVal lDirectoryName As String,
                            ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String,
                            ByVal lTargetPDFName As String, ByVal lTargetFDFName As String,
                            ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)

        Dim currentPoistovna As tZdravPoistovna = Nothing

        lExportPDF.SetSourceObject(Uow, MainCollection)
        ' The cast assumes MainCollection holds an insurer. Tlac narrows it to a single one before
        ' calling here.
        currentPoistovna = CType(lExportPDF.sourceObject, tZdravPoistovna)

        '-- vyhlada vystupny adresar pre poistovnu
        tempUserDirectory = lExportPDF.FindOutputDirectory("RL", currentPoistovna)

        ' lShowAfterCreate is passed for two separate flags, so hiding the result also turns off
        ' the second option.
        TlacFDFPolozkuPAM(tempUserDirectory, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, currentPoistovna, lShowAfterCreate, lShowAfterCreate, 1, False)

    End Sub

    Private Sub TlacPolozkuCSV(ByVal lDirectoryName As String,
                               ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer)
        Dim lExportCSV As ExportToCSVPam
        Dim lNazov As String
        Dim lVyplnanieCharakterDavky As enumCharakterDavky
        Dim lvytvorCriteria As CriteriaOperator = Nothing
        Dim lUow As UnitOfWorkEcoSun

        ' A separate unit of work carries the attachment deletions and the creation-date stamps,
        ' so committing them does not commit the form's Uow. The Finally block disposes it.
        lUow = New UnitOfWorkEcoSun(AplikaciaData)
        Try
            lExportCSV = New ExportToCSVPam
            lExportCSV.SetSourceObject(Uow, MainCollection)
            Dim vytvorene As Integer = 0

            ' For Each reads MainCollection once. Reassigning it inside VytlacOznameniePreZP does
            ' not change which insurers this loop visits.
            For Each currentPoistovna As tZdravPoistovna In MainCollection
                ' The empty branch skips every insurer except the one chosen, but only when the
                ' insurer field is visible and filled.
                If LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always AndAlso
                        Not IsNothing(BGridLookUpEditZdravPoistovna.EditValue) AndAlso
                        Not BGridLookUpEditZdravPoistovna.EditValue.Equals(currentPoistovna) Then

                Else

                    lvytvorCriteria = CriteriaOperator.Parse("ZdravotnaPoistovna.Oid=? And Rok = ? And Mesiac = ? And IsNull(DatumVytvoreniaOznamenia)",
                                                                currentPoistovna.Oid,
                                                                AplikaciaData.ROT.AppRok.Rok,
                                                                AplikaciaData.ROT.Obdobie)
                    ' Counted in lUow so that stamps committed for earlier insurers in this loop
                    ' are seen.
                    Dim OznameniaZPCount As Integer = lUow.Evaluate(GetType(tPamOznamenieZP), CriteriaOperator.Parse("Sum(1)"), lvytvorCriteria)
                    lExportCSV.sourceObject = currentPoistovna

                    If OznameniaZPCount > 0 Then
                        ' Sums notices across insurers, not files. Any positive total gives the
                        ' success message.
                        vytvorene += OznameniaZPCount
                        'CSV
                        If (BCheckEditGenerovatCSV.Checked = True) Then
                            lVyplnanieCharakterDavky = CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky)
                            ' Falls back to the advance batch when the combo yields no usable
                            ' value.
                            If String.IsNullOrEmpty(lVyplnanieCharakterDavky.ToString()) Then
                                lVyplnanieCharakterDavky = enumCharakterDavky.ZalohovaDavka
                            End If
                            lNazov = lExportCSV.GenerujNazovCSV(lVyplnanieCharakterDavky, "601")
                            ' The insurer's configured folder is used with lDirectoryName
                            ' appended. When none is configured, the per-user folder named
                            ' lDirectoryName is used instead.
                            tempUserDirectory = lExportCSV.FindOutputDirectory("RL")

                            If String.IsNullOrEmpty(tempUserDirectory) Then
                                tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, CType(AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno, "", False)
                            Else
                                tempUserDirectory = System.IO.Path.Combine(tempUserDirectory, lDirectoryName)
                            End If
                            Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

                            ' ak subor s tymto nazvom uz existuje, pred nazov sa prida poradove cislo
                            Dim i As Integer = 0
                            Dim uniqueFilename As String = lNazov
                            ' Prefixes a counter until the name is free. If "X.csv" and "(1)X.csv"
                            ' exist, the loop stops at "(2)X.csv".
                            While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, uniqueFilename))
                                i = i + 1
                                uniqueFilename = "(" & i & ")" & lNazov
                            End While
                            If (i > 0) Then
                                lNazov = uniqueFilename
                            End If
                            lExportCSV.InitializeCSV(System.IO.Path.Combine(tempUserDirectory, lNazov), True)
                            lExportCSV.NaplnCSV(lAke, Nothing)
                            lExportCSV.VytvorPrilohuZoSuboruCSV(tempUserDirectory, lNazov, Nothing)

                        End If

                        ' This call overwrites tempUserDirectory with the PDF folder and sets
                        ' lNazovSuboru, which the attachment and delete steps below depend on.
                        VytlacOznameniePreZP(currentPoistovna.ZpKodPoistovne, -1, oTlacakTree.Index, lvytvorCriteria, currentPoistovna)
                        'PDF Oznamenie
                        If Not IsNothing(lNazovSuboru) Then
                            Dim tmpPoistovna As tZdravPoistovna = lUow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("Oid=?", currentPoistovna.Oid))
                            ' Existing attachments with the same PDF name are deleted first, so a
                            ' rerun for the same period replaces them rather than duplicating.
                            If tmpPoistovna.GetMemberValue("Prilohy") IsNot Nothing Then
                                Dim prilohy As XPCollectionSun = CType(tmpPoistovna.GetMemberValue("Prilohy"), XPCollectionSun)
                                prilohy.Criteria = CriteriaOperator.Parse("NazovSuboru=?", lNazovSuboru)
                                If prilohy.Count > 0 Then
                                    lUow.Delete(prilohy)
                                End If
                            End If

                            Dim tmpCollectionZP As New XPCollectionSunDisplay(lUow, GetType(tPamOznamenieZP), lvytvorCriteria)
                            For Each polozkaOznamenieZP As tPamOznamenieZP In tmpCollectionZP
                                ' Stamping the creation date takes these notices out of every
                                ' "IsNull(DatumVytvoreniaOznamenia)" query, so they are not sent
                                ' again.
                                polozkaOznamenieZP.DatumVytvoreniaOznamenia = Now
                            Next

                            lUow.CommitChanges()

                            lExportCSV.VytvorPrilohuZoSuboruCSV(tempUserDirectory, lNazovSuboru, "Tlačový súbor vygenerovaný automatizovane cez 'Výstupy a tlače")
                            ' The PDF is removed from disk once stored as an attachment. This
                            ' relies on tempUserDirectory still being the folder
                            ' VytlacOznameniePreZP wrote to.
                            My.Computer.FileSystem.DeleteFile(IO.Path.Combine(tempUserDirectory, lNazovSuboru))
                        End If
                    End If
                End If
            Next
            If vytvorene > 0 Then
                Info.Oznam(String.Format("Boli vytvorené tlačové súbory{0}, ktoré boli uložené do príloh pre jednotlivé zdrav. poisťovne.", IIf(BCheckEditGenerovatCSV.Checked = True, " a CSV súbory", String.Empty)))
            Else
                ' Closes the wait indicator. The "no changes" note is shown only when a single
                ' insurer was chosen.
                Info.Cakaj(False, "Pracujem")
                If LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always AndAlso
                        Not IsNothing(BGridLookUpEditZdravPoistovna.EditValue) Then
                    Info.Oznam("Pre vybratú poisťovňu nie sú žiadne zmeny.")
                End If
            End If
        Finally
            lUow?.Dispose()
        End Try
    End Sub

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        ' When the base succeeds and an insurer is picked, MainCollection becomes that one
        ' insurer.
        Dim lRetValue As Boolean = MyBase.PripravMainKolekciu(odkial)

        If lRetValue Then
            If MaHodnotu(BGridLookUpEditZdravPoistovna.EditValue) Then
                'ak je poistovna vyplnena, filtrujem podla nej
                Dim poistovna As tZdravPoistovna = BGridLookUpEditZdravPoistovna.EditValue

                If Not poistovna Is Nothing Then
                    Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ?", poistovna.Oid)

                    TypCollection = GetType(tZdravPoistovna)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, criteria)
                End If
            End If
        Else
            ' A base failure is turned into success, so Tlac and Nahlad continue either way.
            lRetValue = True
        End If

        Return lRetValue

    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' A fresh unit of work each time the group is shown. The lookup list and every later
        ' collection are bound to it.
        Uow = New UnitOfWorkEcoSun(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)

        pomMainCollection = New XPCollectionSun(Uow, GetType(tZdravPoistovna))

        BindXpoGridLookup(BGridLookUpEditZdravPoistovna, "Nazov", pomMainCollection, "Nazov", New String() {"ZpKodPoistovne", "Nazov"}, Nothing, 0, "")

        ' When opened from the allowed grid panel, the focused row becomes the fixed insurer and
        ' the lookup is locked.
        If Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso
            Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso
            Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso
            oTlacakParametreEcoSun.Panel.[GetType]() Is oTlacakTree.PovolenyGridPanel Then

            BGridLookUpEditZdravPoistovna.EditValue = CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), XPObjectObneDor)
            BGridLookUpEditZdravPoistovna.Enabled = False
        Else
            BGridLookUpEditZdravPoistovna.Enabled = True
        End If
        SetParams(ComboBoxCharakterDavky, EditObject, "CharakterDavky", GetType(enumCharakterDavky))

        ' Defaults to the advance batch, overriding whatever SetParams bound.
        ComboBoxCharakterDavky.EditValue = enumCharakterDavky.ZalohovaDavka

        ' LayoutControlItem1 is the insurer field. Its visibility decides whether a lookup choice
        ' filters the output in VytlacOznameniePreZP and TlacPolozkuCSV. The preview button stays
        ' hidden in all three cases.
        Select Case oTlacakTree.ParentIndex
            Case eTreeItemsNastaveniaTlace.tlacak16PAM_Win_PAM_ZDRAVOTNEPOISTOVNE
                LayoutControlGroupOznamenieZP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case eTreeItemsNastaveniaTlace.tlacak16PAM_Win_PAM_POISTOVNA
                LayoutControlGroupOznamenieZP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case Else
                LayoutControlGroupOznamenieZP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

    End Sub

    Private Sub BGridLookUpEditZdravPoistovna_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpEditZdravPoistovna.EditValueChanged, ComboBoxCharakterDavky.EditValueChanged
        ' Changing the insurer or the batch character re-enables generation in the bulk Tlac path.
        VypocetOznameniZP_Aktualizovany = False
    End Sub

    Private Sub BCheckEditGenerovatCSV_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditGenerovatCSV.EditValueChanged
        VypocetOznameniZP_Aktualizovany = False
    End Sub

    Private Sub BSimpleButtonNahlad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonNahlad.Click
        ' Uses the current origin and the report print type.
        Nahlad(OdkialTlacim, eTypTlace.Report)
    End Sub

End Class
End Namespace
