' Sets up and runs the window that turns documents into collective invoices, or rewrites the dates
' on selected documents instead. IncializujForm loads the current user's tGenZberParametre row, or
' creates one, in its own unit of work. It binds every editor to that row and builds the document
' grid. The grid's fixed filter comes from dajPodmienku, which also keeps that filter in
' criteraVyberu. In Generovat mode the Generate button validates and saves the parameters, takes
' the generator lock, calls GenerujZberneFaktury and releases the lock in a Finally block; in
' ZmenitDatum mode it calls ZmenDatumy instead. GenerujZberneFaktury passes either the selected
' rows' Oids or the combined filter to the generator, and hands a successful run to
' SpracujUlozZberneFA.
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Framework = DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports DevExpress.XtraCharts
Namespace EcoSun.Win.Fenrevel
Partial Public Class GenZberneFA : Inherits bXtraForm

#Region " Deklarácie "

#End Region

#Region " Inicializácie "

	Private Sub IncializujForm()
		' At design time the method stops here, so the designer never creates a unit of work or
		' runs a query.
		If Systemove.IsDesignMode = True Then
			Return
		End If

		' Init UserControl Doklady
		Me.JeGridPanel = True
		' Vytvoť Un of Work
		EditUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)

		' Vytvoť Collection a objekt
		Dim vlastnik As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(CType(EditUnitOfWork, UnitOfWorkSun))
		' Parameters are stored per user: the collection holds only rows whose UzivatelPar is the
		' current user, and only the first row found is edited.
		EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tGenZberParametre), DevExpress.Data.Filtering.CriteriaOperator.Parse("UzivatelPar = ?", vlastnik))
		If EditCollection.Count > 0 Then
			otGenZberParametre = CType(EditCollection(0), tGenZberParametre)
		End If
		' When the user has no stored row yet, a new one gets a fresh Guid and is added to the
		' same collection, so the bindings below treat it like a loaded row.
		If otGenZberParametre Is Nothing Then
			otGenZberParametre = New tGenZberParametre(EditUnitOfWork)
			otGenZberParametre.Oid = Guid.NewGuid
			otGenZberParametre.UzivatelPar = vlastnik
			EditCollection.Add(otGenZberParametre)
		End If
		EditObject = otGenZberParametre
		' TypPoh is overwritten on every opening with the form's movement type. For PE, CisloKV
		' and VS are also cleared, so their values never carry over from an earlier run.
		otGenZberParametre.TypPoh = Me.GenrTypPoh
		If GenrTypPoh = eTpoh.PE Then
            otGenZberParametre.CisloKV = String.Empty
            otGenZberParametre.VS = String.Empty
        End If


        ' Vyplň Cisiel -ník meny
        Dim qhMena As New QueryHelper(New XPQuery(Of tMena)(EditUnitOfWork), Nothing)
		SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqKodMeny, "KodMeny", qhMena, "MenaDokladu!", {"KodMeny", "Nazov"}, EditCollection, , 300)

		' Vyplň Cisiel -ník HS
		Dim qhHS As New QueryHelper(New XPQuery(Of tHS)(EditUnitOfWork), Nothing)
		SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqHS, "Cislo", qhHS, "HS!", {"Cislo", "Nazov"}, EditCollection, , 300)


		' Vyplň Cisiel -ník Typ dokladu
		Dim Crpohyb As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Tpoh)}=? and {NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Kod)}<>? and {NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Kod)}<>? and {NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Kod)}<>? and (isnull(Neplatny) OR Neplatny = False)", Me.GenrTypPoh, typKodPohybu, 203, 204)
		' The document-type lookup offers only types whose movement Tpoh equals GenrTypPoh, whose
		' movement Kod differs from typKodPohybu, 203 and 204, and that are not marked Neplatny.
		' With this global setting on, the criteria are narrowed further.
		If ADE.Nastavenia.GlobalOasis.VOkneGenerovaniaUpravovatTypZbernejFa = True Then
            ' A type passes only if its VfpKod starts with 0 or 1 and contains Z, and it has
            ' CiselnyRad2 but no CiselnyRad. For example, VfpKod "1Z" with only CiselnyRad2 set
            ' passes, while "2Z" does not.
            Dim critDokTyp As CriteriaOperator = CriteriaOperator.FromLambda(Of tDokladTyp)(Function(t) _
                                                                                            (((t.VfpKod.StartsWith("0") OrElse t.VfpKod.StartsWith("1")) AndAlso t.VfpKod.Contains("Z")) _
                                                                                            AndAlso t.CiselnyRad Is Nothing _
                                                                                            AndAlso t.CiselnyRad2 IsNot Nothing))

            Crpohyb = CriteriaOperator.And(Crpohyb, critDokTyp)

			Dim criteriaToExpressionConverter2 As New DevExpress.Data.Linq.CriteriaToExpressionConverter()
			' The combined criteria become a LINQ Where on an XPQuery, so the matching Oids can be
			' read at once into PovoleneTypy. The lookup below receives the same Crpohyb through
			' its QueryHelper.
			Dim q2 = DevExpress.Data.Linq.Helpers.CriteriaToQueryableExtender.AppendWhere((From t As tDokladTyp In New XPQuery(Of tDokladTyp)(EditUnitOfWork)), criteriaToExpressionConverter2, Crpohyb).Cast(Of tDokladTyp)()

			Me.PovoleneTypy = (From t In q2 Select t.Oid).ToList
		End If
		Dim qh As New QueryHelper(New XPQuery(Of tDokladTyp)(EditUnitOfWork), Crpohyb)
		' Only the caption key differs between the two branches; both use the same filtered query.
		If GenrTypPoh = eTpoh.PE Then
            SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqTypZber, "KodNazov", qh, "TypDoslyDokl!", {"Kod", "Nazov", "$KodNazov"}, EditCollection, , 500)
        Else
            SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqTypZber, "KodNazov", qh, "TypVystDokl!", {"Kod", "Nazov", "$KodNazov"}, EditCollection, , 500)
        End If
		' Zaškrt. pole
		SpolFun.BindXpoCheckEdit(Me.BCheckEditgroupByHS, $"GroupByHS", EditCollection)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditRozbitFaPoPrevadzkach, $"RozbitPoPrevadzkach", EditCollection)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditPreniestPrilohyDL, $"PreniestPrilohyDL", EditCollection)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditKumulovatPolNaDL, $"KumulovatPolNaDL", EditCollection)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditInfoPolozkaSuma, $"InfoPolozkaSuma", EditCollection)

		' Vyplň dátumy
		SpolFun.BindXpoDateEdit(Me.BDateEditDatUP, $"DatumGenr", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
		SpolFun.BindXpoDateEdit(Me.BDateEditDatDP, $"DatumDP", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
		SpolFun.BindXpoDateEdit(Me.BDateEditDatV, $"DatumV", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)

		' Tredenie poloziek
		SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTriedeniePoloziek, GetType(eTriedeniePolozieDokladu), $"Triedenie", EditObject, False)
		SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTriedenieDokladov, GetType(tGenZberParametre.eTriedenieDokladov), $"TriedenieDokladov", EditObject, False)
		' Enable DP
		If GenrTypPoh = eTpoh.PE Then
			' These four editors are bound only for PE. For other movement types they stay
			' unbound, are disabled below, and BLayoutControlItem2 is hidden.
			SpolFun.BindXpoTextEdit(Me.BTextEditKV, $"CisloKV", EditCollection, EditObject, False)
			SpolFun.BindXpoTextEdit(Me.BTextEditVS, $"VS", EditCollection, EditObject, False)
			SpolFun.BindXpoDateEdit(Me.BDateEditDatumSplatnosti, "DatumSplatnosti", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
			SpolFun.BindXpoDateEdit(Me.BDateEditDatP, "DatumP", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
		End If
		Dim Povol As Boolean = GenrTypPoh = eTpoh.PE
		Me.BTextEditKV.Enabled = Povol
		Me.BTextEditVS.Enabled = Povol
		Me.BDateEditDatumSplatnosti.Enabled = Povol
		Me.BLayoutControlItem2.Visibility = If(Povol, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
		Me.BDateEditDatP.Enabled = Povol

		' Init Grid
		Dim Sort As String = $"{ NameOf(tDokladPE.Organizacia)}.{NameOf(tOrganizacia.Nazov)} ASC"
		' MainCollection must exist before dajPodmienku runs, because that method writes its
		' FixedFilterCriteria. The grid is then initialised on the already filtered source with
		' the matching edit form type.
		If GenrTypPoh = eTpoh.VE Then
			Me.MainCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDokladVE))
			dajPodmienku()
			Me.UPanelGridDoklady.InitAsParent(Me.MainCollection, GetType(EditVE), Me.AplikaciaWin)
		Else
			Me.MainCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDokladPE))
			dajPodmienku()
			Me.UPanelGridDoklady.InitAsParent(Me.MainCollection, GetType(EditPE), Me.AplikaciaWin)
		End If
		' Column names are built with NameOf from tDokladPE, tDoklad and tDokladFS members, so
		' they are plain property paths and serve the VE collection as well.
		Me.ColumndDatum = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec(NameOf(tDokladPE.Datum))
		Me.ColumnOrganizacia = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{ NameOf(tDokladPE.Organizacia)}.{NameOf(tOrganizacia.Nazov)}")
		Me.ColumnOrganizaciaPrijemca = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{ NameOf(tDokladPE.AdresaDorucenia)}.{NameOf(tAdresa.CelaAdresa)}")
		Me.ColumnTypDL = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{ NameOf(tDoklad.Typ)}.{NameOf(tDokladTyp.KodNazov)}")
		Me.ColumnCelkom = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{NameOf(tDokladPE.Celkom)}")
		Me.ColumnZaklad = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{NameOf(tDokladPE.Zaklad)}")
		Me.ColumnDph = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{NameOf(tDokladPE.Dph)}")
		Me.ColumnDL = CType(Me.UPanelGridDoklady.GridView, bGridView).PreverVyrobStlpec($"{NameOf(tDokladFS.Cislo)}")

		' The customer-discount option is shown only when at least one document type is flagged
		' TrvalaObjednavka; the checkbox is bound in either case.
		Dim vyskytujuSaTrvaleObj As Boolean = (From dokladTyp In (New XPQuery(Of tDokladTyp)(EditUnitOfWork)) Where dokladTyp.TrvalaObjednavka).Any
		ExtensionsControl.SetVisibility(Me.layUplatnitZlavyOdberatela, vyskytujuSaTrvaleObj, vyskytujuSaTrvaleObj)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditUplatnitZlavyOdberatela, $"NastavitZlavuOdberatela", EditCollection)

        SpolFun.BindXpoCheckEdit(Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL, $"AktualizovatDatumDanPlnPodlaZvolenychDL", EditCollection)

        ' These options are bound and shown only when Selranor is set. Otherwise their layout items
        ' are hidden.
        If CType(Me.ADE.SpolocneAppDataEcoSun, SpolocneAppData).Selranor = True Then
            ' Zlučitpodlaprevádzky a DPH
            SpolFun.BindXpoCheckEdit(Me.BCheckEditZlucitPodlaPrevadzkyADph, $"ZlucitPolozkyPodlaPRevadzkyADph", EditCollection) ' Odstránenie viacerých fa zborných pre novo vkl. položku F.21

            ' Skladatelné ION karty
            SpolFun.BindXpoLookupView(Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV, $"{NameOf(tKartaNeskladova.KatalogCisloNazov)}", DataSpolFun.GetView(Of tKartaNeskladova)(EditUnitOfWork), $"{NameOf(tGenZberParametre.NeskladovaKarta)}", {NameOf(tKartaNeskladova.KatalogCisloNazov)}, otGenZberParametre, , , "EditValueObject")
            ExtensionsControl.SetVisibility(New List(Of DevExpress.XtraLayout.LayoutControlItem) From {Me.layZlucitPodlaPrevadzkyADph, Me.layNeskladovaKartaPreGenerovanieFV}, True, True)
        Else
            ExtensionsControl.SetVisibility(New List(Of DevExpress.XtraLayout.LayoutControlItem) From {Me.layZlucitPodlaPrevadzkyADph, Me.layNeskladovaKartaPreGenerovanieFV}, False, False)
        End If
        ' These run last, once all editors are bound and the grid is built.
        PovolZakazNiektoreVeci()
		PrepniRezimOkna()
	End Sub

	''' <summary>
	''' Builds the grid's fixed filter: documents with no ZbernaFa yet, DL equal to True,
	''' TypZbernehoDokladu equal to Doklad, and a type whose movement Kod equals typKodPohybu.
	''' Documents that are both DokladNulovany and have Celkom 0 are excluded. The result is kept in
	''' criteraVyberu because GenerujZberneFaktury reuses it when no rows are selected.
	''' </summary>
	Private Sub dajPodmienku()
        Dim podminkaDoklady As CriteriaOperator = Nothing
        Dim povTriedCrit As CriteriaOperator = Nothing
        Dim podminkaNulDoklady As CriteriaOperator = Nothing

        povTriedCrit = CriteriaOperator.Parse($"isnull({NameOf(tDokladPE.ZbernaFa)}) And {NameOf(tDokladFS.DL)} = ? And {NameOf(tDokladPE.TypZbernehoDokladu)} = ?", True, eTypZbernyDoklad.Doklad)
        podminkaDoklady = CriteriaOperator.Parse($"{NameOf(tDokladFS.Typ)}.{NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Kod)} = ?", typKodPohybu)
        ' Only the pair of both conditions is excluded. A zeroed document with Celkom 120 still
        ' passes, and so does a non-zeroed one with Celkom 0.
        podminkaNulDoklady = CriteriaOperator.Parse($"Not ({NameOf(tDokladFS.DokladNulovany)} = ? And {NameOf(tDokladFS.Celkom)} = ?)", True, 0D)
        criteraVyberu = podminkaDoklady And povTriedCrit And podminkaNulDoklady

		Dim app = CType(AplikaciaData, AplikaciaDataEcosun)
		Dim UzivNas As tNastaveniaOasisUzivatel = app.Nastavenia.UzivatelOasis
		' The user's allowed document types narrow the filter only when the settings return
		' criteria; a Nothing result leaves it unchanged.
		Dim CritNastav As CriteriaOperator = UzivNas.DajCriteriaPrePovoleneTypyDokladu(Me.GenrTypPoh, $"{NameOf(tDokladFS.Typ)}.{NameOf(tDokladTyp.Oid)}")
		If CritNastav IsNot Nothing Then
			criteraVyberu = CriteriaOperator.And(criteraVyberu, CritNastav)
		End If
		MainCollection.FixedFilterCriteria = criteraVyberu
	End Sub

#End Region

#Region " Ošetrovanie udalostí "



#End Region

#Region " Udalosti formulára "

	''' <summary>
	''' The parameters go through UlozData on this path too, not only on Generate.
	''' </summary>
	Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
		UlozData()
        zatvorOkno(False)
    End Sub

	Private Sub BSimpleButtonGeneruj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGeneruj.Click
		' Holding Ctrl turns the button into a service action that only offers to release the
		' generator lock. Nothing is validated, saved or generated on this path, whatever the
		' answer.
		If My.Computer.Keyboard.CtrlKeyDown AndAlso Me.lGenerovanieZbernychFaktur IsNot Nothing Then
			If Info.Yn("Servisná funkcia: odomknúť generovanie zberných Fa?") Then
				Me.lGenerovanieZbernychFaktur.OdomkniGenerovanie()
			End If
			Return
		End If

        ' When validation of EditObject fails, nothing is saved or run and the form stays open.
        If Me.ValidaciaEditObjektu(EditObject) Then
            UlozData()

            Dim jeOK As Boolean = True
			If Me.RezimOkna = eRezimOkna.Generovat Then
                ' Generation runs only when ZamkniGenerovanie succeeds. Otherwise OznamOprekroceny
                ' reports it, and the form still reaches Me.Close below.
                If Me.lGenerovanieZbernychFaktur.ZamkniGenerovanie Then
                    Dim exGenerFrakturUlozit As GenerovanieZbernychFaktur.ExceptionObnovaKarietPoUlozeni = Nothing
                    Dim exodromknutieFak As Exception = Nothing
                    ' Only ExceptionObnovaKarietPoUlozeni is caught. Any other exception from
                    ' generation propagates after the Finally block has tried to release the lock.
                    Try
                        Me.GenerujZberneFaktury()
                    Catch ex As GenerovanieZbernychFaktur.ExceptionObnovaKarietPoUlozeni
                        exGenerFrakturUlozit = ex
                    Finally
                        ' An unlock failure is captured only when the generation exception was
                        ' caught, so both can be reported together. Otherwise the unlock exception
                        ' propagates.
                        Try
                            Me.lGenerovanieZbernychFaktur.OdomkniGenerovanie()
                        Catch ex2 As Exception When exGenerFrakturUlozit IsNot Nothing
                            ' z prosojenia budú ležiacece generovánme stornaFA, 
                            ' neviem nakonci spracovať exex Priradenie Čísla, pretoze by sa možnot čisla nacislovalke
                            ' nemám ani finály collection.,
                            exodromknutieFak = ex2
                        End Try
                    End Try

                    ' After the caught exception, both errors are logged. The warning gets a note
                    ' to check the lock state when unlocking also failed, and the form stays open.
                    If exGenerFrakturUlozit IsNot Nothing Then
                        ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(exGenerFrakturUlozit, "GenerujZberneFaktury", AplikaciaData)
                        Dim message As String = exGenerFrakturUlozit.Message
                        If exodromknutieFak IsNot Nothing Then
                            ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(exodromknutieFak, "GenerujZberneFaktury", AplikaciaData)
                            message += " Stav zámku generovania treba overiť."
                        End If
                        Info.Vystraha(message)
                        Return
                    End If

                    ' On success the grid filters are switched off and the grid is refreshed
                    ' before the form closes.
                    VypniFiltre()
                    Me.UPanelGridDoklady.RefreshGrid()
                Else
                    OznamOprekroceny()
                End If

            ElseIf Me.RezimOkna = eRezimOkna.ZmenitDatum Then
                ' ZmenDatumy returns False when no rows are selected, and the form then stays
                ' open.
                If Me.ZmenDatumy() = False Then Return
            End If

            Me.Close()
        End If
    End Sub

	''' <summary>
	''' Copies DatumGenr, DatumDP and DatumV from the parameters into Datum, DatumDanPln and DatumV
	''' of each selected document. The work is done in a separate unit of work that is committed
	''' once. Returns False only when nothing is selected.
	''' </summary>
	Private Function ZmenDatumy() As Boolean
        Dim ozDLZmena As New List(Of Guid)

        Dim dl As tDokladFS
        Dim TempUow As New UnitOfWorkEcoSun(ADE)
        Dim povolUp As Boolean = ADE.IgnorujNastavniaZapornehoStavu
        ' The flag stays set while the documents change. It is restored to its saved value both on
        ' the empty-selection exit and after the commit.
        ADE.IgnorujNastavniaZapornehoStavu = True
        ' Assigning Nothing to an Integer gives 0.
        Dim pocetZmenenych As Integer = Nothing
        ' Oids are collected first and each document is reloaded in TempUow, so these changes are
        ' committed apart from EditUnitOfWork.
        For Each item In Me.UPanelGridDoklady.GridView.GetSelectedRows
            dl = CType(Me.UPanelGridDoklady.GridView.GetRow(item), tDokladFS)
            If dl IsNot Nothing Then ozDLZmena.Add(dl.Oid)
        Next

        If ozDLZmena.Count = 0 Then
            ADE.IgnorujNastavniaZapornehoStavu = povolUp
            Info.Vystraha("Nie sú označené žiadne doklady!")
            Return False
        End If
		For Each idDl In ozDLZmena
			dl = TempUow.FindObjectByOid(Of tDokladFS)(idDl)
			' Documents no longer found by Oid are skipped and not counted. For example, three
			' selected rows of which one is not found give a count of 2.
			If dl IsNot Nothing Then
				pocetZmenenych += 1
				dl.Datum = Me.otGenZberParametre.DatumGenr
				dl.DatumDanPln = Me.otGenZberParametre.DatumDP
				dl.DatumV = Me.otGenZberParametre.DatumV
            End If
        Next

        TempUow.CommitChanges()
        ADE.IgnorujNastavniaZapornehoStavu = povolUp

        Info.Oznam($"Počet zmenených dokladov: {pocetZmenenych}.")
        Return True
	End Function

#End Region

#Region " Generovanie faktúr "
	''' <summary>
	''' Closes any previous InfoList and opens a fresh one. It then runs the generator, always with
	''' the parameter row's Oid: on the selected rows' Oids, or on the combined filter when nothing
	''' is selected. SpracujUlozZberneFA is called only when the generator returns True.
	''' </summary>
	Private Sub GenerujZberneFaktury()
		If Me.lInfoList IsNot Nothing Then
			Me.lInfoList.CloseWindow()
			Me.lInfoList = Nothing
		End If

		' After the block above, lInfoList is always Nothing, so every run gets a new window.
		If Me.lInfoList Is Nothing Then
			Me.lInfoList = New ObneDor.Fw.Win.InfoList(Me.AplikaciaWin)
			Me.lInfoList.ShowWindow()
		End If

		Me.lInfoList.NastavNadpis("Generovanie zberných faktúr")

		Dim dl As tDokladFS
		' The selection takes precedence: once any row is selected, only their Oids are passed and
		' the grid filter is ignored.
		If Me.UPanelGridDoklady.GridView.SelectedRowsCount > 0 Then
			' Máme označené nejaké riadky v Gride
			Dim ozDLZmena As New List(Of Guid)
			For Each icol In Me.UPanelGridDoklady.GridView.GetSelectedRows
				dl = CType(Me.UPanelGridDoklady.GridView.GetRow(icol), tDokladFS)
				ozDLZmena.Add(dl.Oid)
			Next
			If Me.lGenerovanieZbernychFaktur.GenerujZberneFaktury(Me.otGenZberParametre.Oid, ozDLZmena) = True Then
				SpracujUlozZberneFA()
			End If
		Else
			' generujem podla Criteria
			Dim criteria As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, Me.criteraVyberu, Me.UPanelGridDoklady.GridView.ActiveFilterCriteria)
			' With no selection, the generator gets dajPodmienku's fixed filter joined by And with
			' the user's active grid filter, which is the same set the grid shows.
			If Me.lGenerovanieZbernychFaktur.GenerujZberneFaktury(Me.otGenZberParametre.Oid, criteria) = True Then
				SpracujUlozZberneFA()
			End If
		End If

	End Sub

#End Region

End Class
End Namespace
