' Sends business documents to the application's report printer, parses a typed full name into a
' person record, and narrows lookup editors by a master selection. Each print routine fills one
' paramPreTlacak from the print settings for that document kind, including the print mode, the
' copy count and whether copies are collated, and hands it to VolajTlacak. Name parsing fills a
' tOsoba. NastavTitul, NastavTitulZa and NastavOslovenie each find or create a matching code-list
' record and attach it to the person's unit of work. Option Compare Text makes every = and <>
' between strings in this module case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Module SpolFunES
#Region "Vytlac doklad OPF"
    ''' <summary>
    ''' coTlac picks the settings group and the mode. 1 and 10 use the predfaktúra settings, 2 and
    ''' 20 use the objednávka settings. 1 and 2 print the edited document, while 10 and 20 print the
    ''' grid's selected rows with fixed reports 161 and 162.
    ''' </summary>
    Public Sub VytlacDokladODPFV(ByVal coTlac As Integer, ByVal zKlavesy As eTlacCezKlaves, ByVal lupanelgrid As uPanelGrid, ByVal EditDoklad As tDokladODPFV)
        Dim parTlacak As New paramPreTlacak() With {.ObjectKonkretnejTlace = EditDoklad,
                                                    .coRobit = eTypCoTlacak.SpusteneControllerom}
        Dim lCisloReportu As Integer
        ' 161 is also the report used when coTlac is 10. It is passed to DajCisloReportu together
        ' with the document type's Report2.
        Dim lReport2 As Integer = 161

        Dim paramTlacDokladOPF As tParTlacDokladODPFV = Nothing
        If coTlac = 1 Or coTlac = 10 Then
            paramTlacDokladOPF = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladPFV
        ElseIf coTlac = 2 Or coTlac = 20 Then
            paramTlacDokladOPF = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOD
        End If

        ' Key and Alt+key prints open the export window. Any other zKlavesy takes the after-issue
        ' mode, and that path returns silently unless there is a document of the expected kind.
        If zKlavesy = eTlacCezKlaves.Klaves Then
            parTlacak.coRobit = paramTlacDokladOPF.CoTlacDokladPoKlavese
            parTlacak.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            parTlacak.coRobit = paramTlacDokladOPF.CoTlacDokladPoAltKlavese
            parTlacak.OtvaratExportTlace = True
        Else
            parTlacak.coRobit = paramTlacDokladOPF.CoTlacDokladPoVystaveni
            If EditDoklad Is Nothing Then Return
            ' Only codes 1 and 2 check the document kind here. Codes 10 and 20 pass with any
            ' non-null document, because they print selected rows instead.
            If coTlac = 1 Then
                If Not EditDoklad.PF Then
                    Return
                End If
            ElseIf coTlac = 2 Then
                If Not EditDoklad.OBJ Then
                    Return
                End If
            End If
        End If
        ' Copy count and collation are read after the mode is chosen, so all three come from the
        ' same settings group.
        parTlacak.PocetKopii = paramTlacDokladOPF.PocetKopiiTlacenychDokladov
        parTlacak.ZjednotitKopie = paramTlacDokladOPF.ZjednotitKopie
        If coTlac = 1 Then
            If EditDoklad IsNot Nothing AndAlso EditDoklad.PF Then
                parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditovanyDoklad
                lCisloReportu = DajCisloReportu(EditDoklad.Typ.Report2, lReport2, parTlacak)
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, lCisloReportu, parTlacak, 11)
            Else
                ' The warning appears only for key-triggered prints. An automatic print after
                ' issue never shows it, although the earlier return already covers that path for
                ' 1.
                If zKlavesy <> eTlacCezKlaves.Ziadny Then
                    Vystraha("Doklad nie je predfaktúra")
                End If

            End If
        ElseIf coTlac = 10 Then
            ' In selection mode the report number does not depend on the edited document, but
            ' ObjectKonkretnejTlace still holds it from the initializer.
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.SelectovaneRiadky
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 161, parTlacak, 11)
            Else
                Vystraha("Žiadne vybrané predfaktúry")
            End If
        ElseIf coTlac = 2 Then
            If EditDoklad IsNot Nothing AndAlso EditDoklad.OBJ Then
                parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditovanyDoklad
                lCisloReportu = DajCisloReportu(EditDoklad.Typ.Report, 162, parTlacak)
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, lCisloReportu, parTlacak, 11)
            Else
                If zKlavesy <> eTlacCezKlaves.Ziadny Then
                    Vystraha("Doklad nie je objednávka")
                End If
            End If
        ElseIf coTlac = 20 Then
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.SelectovaneRiadky
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 162, parTlacak, 11)
            Else
                Vystraha("Žiadne vybrané objednávoky")
            End If

        End If
    End Sub
#End Region
    ''' <summary>
    ''' Vytlač dokladov do ktorých vstupuje množstvo napríklad príjemky
    ''' </summary>
    ''' <param name="zKlavesy"></param>
    ''' <param name="lCisloReportu"></param>
    ''' <param name="lupanelgrid"></param>
    ''' <param name="EditDoklad"></param>
    Public Sub VytlacDokladCPCD(ByVal zKlavesy As eTlacCezKlaves, ByVal lCisloReportu As Integer, ByVal lupanelgrid As uPanelGrid, ByVal EditDoklad As Object)
        ' The report number selects the settings. 121 uses the CP settings, 271 uses the CD
        ' settings, and any other number falls back to the ZlavyCP settings with a tDokladCP.
        Dim parTlacak As New paramPreTlacak() With {.coRobit = eTypCoTlacak.SpusteneControllerom}
        Dim lParDokladu As tParTlacDoklad
        If lCisloReportu = 121 Then
            lParDokladu = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladCP
            ' CType checks the runtime type and throws InvalidCastException on a mismatch. Nothing
            ' passes through, and the variable stays typed Object.
            EditDoklad = CType(EditDoklad, tDokladCP)
        ElseIf lCisloReportu = 271 Then
            lParDokladu = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladCD
            EditDoklad = CType(EditDoklad, tDokladCD)
        Else
            lParDokladu = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladZlavyCP
            EditDoklad = CType(EditDoklad, tDokladCP)
        End If

        If zKlavesy = eTlacCezKlaves.Klaves Then
            parTlacak.coRobit = lParDokladu.CoTlacDokladPoKlavese
            parTlacak.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            parTlacak.coRobit = lParDokladu.CoTlacDokladPoAltKlavese
            parTlacak.OtvaratExportTlace = True
        Else
            parTlacak.coRobit = lParDokladu.CoTlacDokladPoVystaveni
            ' Only the after-issue path honours NeTlacit. Key-triggered prints go ahead whatever
            ' that setting says.
            If lParDokladu.CoTlacDokladPoVystaveni = eTypCoTlacak.NeTlacit Then
                Return
            End If
            ' ObjectKonkretnejTlace is set only on the after-issue path. On the key paths it keeps
            ' its default and the edited-record scope alone identifies the document.
            parTlacak.ObjectKonkretnejTlace = CType(EditDoklad, XPObjectObneDor)
            If EditDoklad Is Nothing Then Return
        End If
        parTlacak.PocetKopii = lParDokladu.PocetKopiiTlacenychDokladov
        parTlacak.ZjednotitKopie = lParDokladu.ZjednotitKopie

        ' Every path needs a non-null document. With Nothing, the key paths end here without a
        ' message.
        If EditDoklad IsNot Nothing Then
            parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditovanyDoklad
            lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, lCisloReportu, parTlacak, 11)
        End If
    End Sub
    ''' <summary>
    ''' Pokial dokumenty VP1 a VP2 nemaju:<br/>
    ''' <see cref="uPanelGridVP1ZostatkyProdukty"/><br/>
    ''' <see cref="uPanelGridVP2ZostatkyProdukty"/><br/>
    ''' tak nie je treba volat tuto funkciu pre vytlac
    ''' </summary>
    ''' <param name="zKlavesy"></param>
    ''' <param name="lCisloReportu"></param>
    ''' <param name="lupanelgrid"></param>
    ''' <param name="EditDoklad"></param>
    Public Sub VytlacDokladVP(ByVal zKlavesy As eTlacCezKlaves, ByVal lCisloReportu As Integer, ByVal lupanelgrid As uPanelGrid, ByVal EditDoklad As tVyrobnyPrikaz)
        ' No settings group is read, so the mode stays SpusteneControllerom and the printer's own
        ' copy defaults apply.
        Dim parTlacak As New paramPreTlacak() With {.coRobit = eTypCoTlacak.SpusteneControllerom}
        If EditDoklad IsNot Nothing Then
            parTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditovanyDoklad
            lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, lCisloReportu, parTlacak, 11)
        End If

    End Sub
#Region "Vytlac Doklad Ako PDF"
    ''' <summary>
    ''' Pred spustenim sa musí nastaviť šípka do pracovnej polohy
    ''' </summary>
    ''' <param name="pCisloReportu"></param>
    ''' <param name="pPanel"></param>
    ''' <param name="pCestaPDF"></param>
    ''' <param name="pEditDoklad"></param>
    Public Sub VytlacDokladAkoPDF(ByVal pCisloReportu As Integer, ByVal pPanel As uPanelGrid, ByVal pCestaPDF As String, ByVal pEditDoklad As tDoklad)

        ' The mode is forced to PDF output. The target path is passed as separate folder and
        ' file-name parts, taken from the FileInfo through CestaBezNazvu and NazovBezPripony.
        Dim lparTlacak As New paramPreTlacak()
        Dim lCestaPDF As New IO.FileInfo(pCestaPDF)
        lparTlacak.coRobit = eTypCoTlacak.TlacSposobomNaPDF
        lparTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditovanyDoklad
        lparTlacak.CestaPreGenerovaniePDF = lCestaPDF.CestaBezNazvu
        lparTlacak.NazovSuboru = lCestaPDF.NazovBezPripony
        lparTlacak.ObjectKonkretnejTlace = pEditDoklad
        pPanel.oAplikaciaWin.VolajTlacak(pPanel, pCisloReportu, lparTlacak, 11)
    End Sub

#End Region

    ''' <summary>
    ''' Example: "Ing.Ján Novák" becomes "Ing. Ján Novák", so the title is "Ing.", the first name
    ''' "Ján" and the surname "Novák". With "Novák, Ján" the comma-marked first token becomes the
    ''' surname and the rest becomes the first name.
    ''' </summary>
    Public Sub ParsujMenoPriezvisko(ByVal DisplayValue As String, ByRef osoba As tOsoba)
        'rozparsovanie mena, priezviska a titulov
        Dim pardatamp() As String
        ' The name fields are reset first, so an input that yields only a surname leaves no
        ' earlier first name or title behind.
        osoba.Titul = Nothing
        osoba.Meno = String.Empty
        osoba.Priezvisko = String.Empty
        ' Split always returns at least one element. An empty string gives [""], which ends as an
        ' empty surname, and NastavOslovenie then skips it.
        pardatamp = DisplayValue.Split(New Char() {" "c})
        If pardatamp.Length > 0 Then
            If pardatamp(0).Contains(".") Then
                ' A space is added after every dot so that a title glued to the name ("Ing.Ján")
                ' becomes its own token. Trim drops the trailing space when the text ends with a
                ' dot.
                DisplayValue = DisplayValue.Replace(".", ". ").Trim
                pardatamp = DisplayValue.Split(New Char() {" "c})
            End If
            ' The title token is removed with Replace, which removes every occurrence of that text
            ' in the string, not only the leading one.
            If pardatamp(0).Contains(".") And pardatamp.Length > 1 Then
                NastavTitul(osoba, pardatamp)
                DisplayValue = DisplayValue.Replace(pardatamp(0), String.Empty).Trim
                pardatamp = DisplayValue.Split(New Char() {" "c})
            End If

            ' A comma after the first token marks "surname, first names" order. Everything after
            ' that token becomes the first name.
            If pardatamp(0).Contains(",") Then
                osoba.Priezvisko = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(pardatamp(0).Replace(",", String.Empty).Trim)
                If pardatamp.Length > 1 Then
                    DisplayValue = DisplayValue.Replace(pardatamp(0), String.Empty).Trim
                    osoba.Meno = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(DisplayValue.Trim)
                End If
            Else
                If pardatamp.Length = 1 Then
                    osoba.Priezvisko = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(DisplayValue.Trim)
                Else
                    osoba.Meno = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(pardatamp(0).Trim)
                    ' Only the first token is the first name. The remaining text is the surname,
                    ' so "Ján Peter Novák" gives first name "Ján" and surname "Peter Novák".
                    DisplayValue = DisplayValue.Replace(pardatamp(0) & " ", String.Empty).Trim
                    osoba.Priezvisko = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(DisplayValue.Trim)
                End If
            End If
            ' Text after the last comma in the surname is taken as a title after the name.
            ' Substring drops that text and its comma, so "Novák,X" leaves "Novák" with
            ' title-after "X".
            If osoba.Priezvisko.Contains(",") Then
                Dim pomPrdatam() As String = osoba.Priezvisko.Split(New Char() {","c})
                Dim titulZa = pomPrdatam(pomPrdatam.Length - 1)
                osoba.Priezvisko = osoba.Priezvisko.Substring(0, osoba.Priezvisko.Length - titulZa.Length - 1)
                NastavTitulZa(osoba, titulZa)
            End If
            NastavOslovenie(osoba)
        End If
    End Sub

    ''' <summary>
    ''' The salutation depends only on the surname ending. "Nováková" becomes "NOVÁKOVÁ", which ends
    ''' in "OVÁ", giving "Vážená pani". "Novák" keeps "Vážený pán". Any surname ending in "Á" counts
    ''' as female.
    ''' </summary>
    Private Sub NastavOslovenie(ByVal osoba As tOsoba)
        If String.IsNullOrEmpty(osoba.Priezvisko) Then Return
        Dim lPriezvisko = osoba.Priezvisko.Trim.ToUpper
        Dim lOslov As String = "Vážený pán"
        If Right(lPriezvisko, 3) = "OVÁ" Or Right(lPriezvisko, 3) = "OVA" Or Right(lPriezvisko, 1) = "Á" Then
            lOslov = "Vážená pani"
        End If
        ' InTransaction lets the search also see objects created but not yet committed in the
        ' person's unit of work.
        Dim lOsloveniee = osoba.Uow.FindObject(Of tOslovenie)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oslovenie=?", lOslov))
        If lOsloveniee Is Nothing Then
            ' A missing salutation is created and committed in a separate unit of work. It is then
            ' read again through osoba.Uow, so the person refers to an object from its own
            ' session. If that read still finds nothing, Oslovenie becomes Nothing.
            Using lUowEcoSun = New UnitOfWorkEcoSun(osoba.Uow.AplikaciaData)
                Dim lOslovenieNove = New tOslovenie(lUowEcoSun)
                lOslovenieNove.Oslovenie = lOslov
                lUowEcoSun.CommitChanges()
                lOsloveniee = osoba.Uow.FindObject(Of tOslovenie)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oslovenie=?", lOslov))
            End Using
        End If
        osoba.Oslovenie = lOsloveniee
    End Sub
    Private Sub NastavTitul(ByVal osoba As tOsoba, ByVal prvky() As String)
        Dim lPar1 = prvky(0).Trim
        ' The title is found or created with the same separate-commit-then-reread pattern as the
        ' salutation. The new record stores the title-cased text, while the lookups use the token
        ' as typed.
        Dim lTitul = osoba.Uow.FindObject(Of tTitul)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Titul=?", lPar1))
        If lTitul Is Nothing Then
            Using lUowEcoSun = New UnitOfWorkEcoSun(osoba.Uow.AplikaciaData)
                Dim lTitulNew = New tTitul(lUowEcoSun)
                lTitulNew.Titul = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(lPar1)
                lUowEcoSun.CommitChanges()
                lTitul = osoba.Uow.FindObject(Of tTitul)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Titul=?", lPar1))
            End Using
        End If
        osoba.Titul = lTitul
    End Sub

    ''' <summary>
    ''' The title after the name uses the same find-or-create pattern, on tTitulZa.
    ''' </summary>
    Private Sub NastavTitulZa(ByVal osoba As tOsoba, ByVal lTitulZa As String)
        Dim lPar1 = lTitulZa.Trim
        Dim lTitulZaPom = osoba.Uow.FindObject(Of tTitulZa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("TitulZa=?", lPar1))
        If lTitulZaPom Is Nothing Then
            Using lUowEcoSun = New UnitOfWorkEcoSun(osoba.Uow.AplikaciaData)
                Dim lTitulZaNew = New tTitulZa(lUowEcoSun)
                lTitulZaNew.TitulZa = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(lPar1)
                lUowEcoSun.CommitChanges()

                lTitulZaPom = osoba.Uow.FindObject(Of tTitulZa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("TitulZa=?", lPar1))
            End Using
        End If
        osoba.TitulZa = lTitulZaPom
    End Sub
    ''' <summary>
    ''' Builds the attachment grid bound to the task's Prilohy collection. A close button is added
    ''' and the group panel is hidden.
    ''' </summary>
    Public Function DajGridPrilohy(ByVal lEditUloha As tUloha, ByVal AppWin As AplikaciaWin, Optional ByVal lPointToScreen As Point = Nothing) As GridDokument
        Dim gridParam = New GridFormParametre()
        gridParam.ParentObject = lEditUloha
        gridParam.Member = "Prilohy"
        gridParam.PanelRezim = ePanelRezim.Priloha
        Dim lGridFilePrilohy As GridDokument
        ' Point is a structure, so Nothing is the empty point (0,0). An explicit (0,0) therefore
        ' also uses the constructor without a screen position.
        If lPointToScreen = Nothing Then
            lGridFilePrilohy = New GridDokument(AppWin, gridParam)
        Else
            lGridFilePrilohy = New GridDokument(AppWin, gridParam, lPointToScreen)
        End If
        lGridFilePrilohy.uPanelGridFileDokumenty.PridajCloseButton()
        lGridFilePrilohy.uPanelGridFileDokumenty.ParentObject = lEditUloha
        lGridFilePrilohy.uPanelGridFileDokumenty.GridView.OptionsView.ShowGroupPanel = False
        ' "Show related" is pre-ticked only when the approval module is visible and the task's
        ' case is of type Schvaľovanie.
        If AppWin.AplikaciaData.DajViditelnost("CrmModulySchvalovanie") Then
            If lEditUloha.Pripad IsNot Nothing Then
                If lEditUloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
                    lGridFilePrilohy.uPanelGridFileDokumenty.BarCheckItemZobrazitSuvisiace.Checked = True
                End If
            End If
        End If
        Return lGridFilePrilohy
    End Function

    ''' <summary>
    ''' The master editor controls the filter. With a value other than "-", the lookup's
    ''' XPCollectionSun gets lCriteria. With no value, the filter is removed. With text "-", nothing
    ''' changes. The data source must be an XPCollectionSun, or CType throws.
    ''' </summary>
    Public Sub NastavFilterPodlaLookUp(ByVal LookUp As bLookUpEditXno,
                                       ByVal LookUpMaster As bLookUpEditXno,
                                       ByVal lCriteria As CriteriaOperator,
                                       ByVal lEditValue As String,
                                       ByVal lEditValueMaster As String)

        If IsNothing(LookUp.Properties.DataSource) Then Return
        If MaHodnotu(LookUpMaster.EditValue) Then
            If LookUpMaster.Text <> "-" Then
                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = lCriteria
                ' The current selection is cleared only when both comparison strings are present
                ' and differ. Under Option Compare Text, "abc" and "ABC" count as equal and keep
                ' the selection.
                If MaHodnotu(LookUp.EditValue) AndAlso
                    Not String.IsNullOrEmpty(lEditValue) AndAlso
                            lEditValue <> lEditValueMaster Then LookUp.EditValue = Nothing
            End If
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The parameters are Object, so every member access here is resolved at run time. The editors
    ''' only need matching Properties, EditValue and Text members. A call whose arguments are both
    ''' bGridLookUpEditXno binds to the typed overload below instead.
    ''' </summary>
    Public Sub NastavFilterPodlaOrganizacie(ByVal LookUp As Object,
                                            ByVal LookUpOrg As Object)
        If IsNothing(LookUp.Properties.DataSource) Then Return
        If MaHodnotu(LookUpOrg.EditValue) Then
            If LookUpOrg.Text <> "-" Then
                ' The list is narrowed to records of the selected organization, matched by Oid.
                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                ' A selected record that belongs to another organization is cleared. One with no
                ' organization, whether Nothing or DBNull, is kept.
                If MaHodnotu(LookUp.EditValue) AndAlso
                        Not IsNothing(LookUp.EditValue.Organizacia) AndAlso
                            Not IsDBNull(LookUp.EditValue.Organizacia) AndAlso
                                    LookUp.EditValue.Organizacia.Oid <> LookUpOrg.EditValue.Oid Then LookUp.EditValue = Nothing
            End If
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the Object overload, but applied to a server-mode source through
    ''' FixedFilterCriteria. The data source must be an XPServerCollectionSourceSun.
    ''' </summary>
    Public Sub NastavFilterPodlaOrganizacie(ByVal LookUp As bGridLookUpEditXno,
                                        ByVal LookUpOrg As bGridLookUpEditXno)
        If IsNothing(LookUp.Properties.DataSource) Then Return
        If MaHodnotu(LookUpOrg.EditValue) Then
            If LookUpOrg.Text <> "-" Then
                CType(LookUp.Properties.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue.Oid)
                If MaHodnotu(LookUp.EditValue) AndAlso
                    Not IsNothing(LookUp.EditValue.Organizacia) AndAlso
                        Not IsDBNull(LookUp.EditValue.Organizacia) AndAlso
                            LookUp.EditValue.Organizacia.Oid <> LookUpOrg.EditValue.Oid Then LookUp.EditValue = Nothing
            End If
        Else
            CType(LookUp.Properties.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
        End If
    End Sub


    ''' <summary>Whether an editor's EditValue holds a value (DataSpolFun.MaHodnotu); the window files call it unqualified.</summary>
    Public Function MaHodnotu(EditValue As Object) As Boolean
        Return DataSpolFun.MaHodnotu(EditValue)
    End Function
End Module
