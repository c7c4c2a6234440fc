' Prints reports on unpaid invoices and open items (saldo). The report template is chosen by the
' tree node's ParentIndex and, for the invoice book, by the sort option. Tlac runs the base check
' and the date-filter checks, then calls SpustiTlac, which first prepares the main collection and
' then calls PripravReport. ChcemPridatVlastne repeats the same index-to-report mapping so that
' custom variants are registered under the same report names. The helper methods turn
' checked-combo selections into filter lists, where no checked item means every item.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu

Partial Public Class TlacakPuSaldo
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' Spustí tlač
    ''' </summary>
    ''' <param name="odkial">Z akej agendy/prehladu sa spustila tlač</param>
    Private Function SpustiTlac(odkial As eGroupNastavenieTlace) As Boolean

        ' Nothing is prepared unless the main collection is built first; if that fails, the method
        ' returns False and no report is requested.
        If PripravMainKolekciu(odkial) Then

            ' A single parameter object, left unfilled here, is passed to whichever report is
            ' chosen.
            Dim parObj As New ReportParObjEcoSun

            ' Each Case groups node indices that share one report name. For example, 302 and 702
            ' both print the book sorted by due date.
            Select Case oTlacakTree.ParentIndex
                Case 301, 701, 705
                    ' EditValue holds the enum description text (NastavZoznamZotriedenia sets both
                    ' ValueMember and DisplayMember to it), so it is compared with
                    ' GetEnumDescription strings. If it matches neither case, no report is
                    ' prepared but the function still returns True.
                    Select Case CType(BLookUpEditSpZoradenia.EditValue, String)
                        Case Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaOrganizacie)
                            ' PouziUcetFilter switches between the per-account template and the
                            ' plain template for the same sort order.
                            PripravReport(If(PouziUcetFilter(), "RPT_PU_KnihaNeuhradenychFakturPodlaUctu",
                                             "RPT_PU_KnihaNeuhradenychFaktur"), oTlacakTree.NodeNazov, Nothing,
                                          Nothing, parObj, Nothing, False)

                        Case Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaCislaFaktury)
                            PripravReport(
                               If(PouziUcetFilter(),
                                  "RPT_PU_KnihaNeuhradenychFakturPodlaUctuZoradenePodlaCisla",
                                  "RPT_PU_KnihaNeuhradenychFakturPodlaCislaFaktury"), oTlacakTree.NodeNazov, Nothing,
                               Nothing, parObj, Nothing, False)
                    End Select

                Case 302, 702
                    PripravReport("RPT_PU_KnihaNeuhradenychFakturPodlaSplatnosti", oTlacakTree.NodeNazov, Nothing,
                                  Nothing, parObj, Nothing, False)

                Case 303, 703
                    PripravReport("RPT_PU_NeuhradeneFakturySumarnaStatistika", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)

                Case 710
                    PripravReport("RPT_PU_NeuhradeneFakturySumarnaStatistika4", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)

                Case 304, 704
                    PripravReport("RPT_PU_OdsuhlaseniePohladavokAZavazkov", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)
                Case 706
                    PripravReport("RPT_PU_OpravnePolozkySaldo", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)
                Case 707
                    PripravReport("RPT_PU_PrehladZaloh", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)
                Case 708
                    PripravReport("RPT_PU_TopDodavatelia", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)
                Case 709
                    PripravReport("RPT_PU_TopOdberatelia", oTlacakTree.NodeNazov, Nothing, Nothing,
                                  parObj, Nothing, False)

                ' An index outside the mapping returns False without calling PripravReport.
                Case Else
                    Return False
            End Select


            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns False as soon as the base Tlac or any date check fails; the first failing check
    ''' shows a warning and stops the rest.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' The date check against the payment date is skipped for nodes 708 and 709.
            If oTlacakTree.ParentIndex <> 708 AndAlso
                                 oTlacakTree.ParentIndex <> 709 Then

                ' kontrola na zadanie správnych dátumov
                If CheckEditOdDo.Checked AndAlso Not PovolenyDatum(DajDatumVyberu.Item2.Date, CType(BDateEditKDatumu.EditValue, Date).Date) Then
                    ' This check runs only when the Od/Do range is switched on; the "Do" date
                    ' comes from DajDatumVyberu and the payment date from BDateEditKDatumu.
                    Fw.Win.Info.Vystraha("Dátum dokladov ""Do"" nesmie byť vyšší ako dátum úhrad")
                    Return False
                End If

            End If

            ' For the EntityFramework engine only, an unset "Od" date is rejected. Comparing with
            ' Nothing compares with the default Date, which equals Date.MinValue.
            If AplikaciaData.SQLEngine = eSQLEngineType.EntityFramework Then
                If CheckEditOdDo.Checked AndAlso Date.Compare(DateEditOdDatumu.DateTime, Nothing) = 0 Then
                    Fw.Win.Info.Vystraha($"Dátum dokladov ""Od"" nesmie byť nižší ako {Date.MinValue.ToString("dd.MM.yyyy")}")
                    Return False
                End If
            End If

            ' Equal dates pass; only Od later than the date in BDateEditKDatumu fails. For
            ' example, Od 15.03 and 10.03 gives Compare > 0, so a warning is shown.
            If CheckEditOdDo.Checked AndAlso Date.Compare(DateEditOdDatumu.DateTime, BDateEditKDatumu.DateTime) > 0 Then
                Fw.Win.Info.Vystraha("Dátum dokladov ""Od"" nesmie byť vyšší ako dátum ""Do"" ")
                Return False
            End If

            ' OdkialTlacim is switched to PodlaGridu for the form's own panel, but SpustiTlac
            ' still receives the original odkial argument.
            If JeToMojPanel() Then OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
            Return SpustiTlac(odkial)

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Runs only for tree nodes whose TypStav is MaVlastne, and uses the same report names as
    ''' SpustiTlac.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> eTypStav.MaVlastne Then Exit Sub

        Select Case oTlacakTree.ParentIndex
            Case 301, 701, 705

                ' For 301/701/705, the organization-sorted name (or its account variant) is
                ' registered first, whatever the sort choice. The sort choice then registers its
                ' own name as well.
                PridajVlastne(oTlacakTree, If(PouziUcetFilter(), "RPT_PU_KnihaNeuhradenychFakturPodlaUctu",
                                              "RPT_PU_KnihaNeuhradenychFaktur"))

                Select Case CType(BLookUpEditSpZoradenia.EditValue, String)
                    Case Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaOrganizacie)
                        PridajVlastne(oTlacakTree, If(PouziUcetFilter(), "RPT_PU_KnihaNeuhradenychFakturPodlaUctu",
                                                      "RPT_PU_KnihaNeuhradenychFaktur"))

                    Case Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaCislaFaktury)
                        PridajVlastne(
                           oTlacakTree,
                           If(PouziUcetFilter(),
                              "RPT_PU_KnihaNeuhradenychFakturPodlaUctuZoradenePodlaCisla",
                              "RPT_PU_KnihaNeuhradenychFakturPodlaCislaFaktury"))
                End Select

            Case 302, 702
                PridajVlastne(oTlacakTree, "RPT_PU_KnihaNeuhradenychFakturPodlaSplatnosti")

            Case 303, 703
                PridajVlastne(oTlacakTree, "RPT_PU_NeuhradeneFakturySumarnaStatistika")

            Case 710
                PridajVlastne(oTlacakTree, "RPT_PU_NeuhradeneFakturySumarnaStatistika4")

            Case 304, 704
                PridajVlastne(oTlacakTree, "RPT_PU_OdsuhlaseniePohladavokAZavazkov")
            Case 706
                PridajVlastne(oTlacakTree, "RPT_PU_OpravnePolozkySaldo")
            Case 707
                PridajVlastne(oTlacakTree, "RPT_PU_PrehladZaloh")
            Case 708
                PridajVlastne(oTlacakTree, "RPT_PU_TopDodavatelia")
            Case 709
                PridajVlastne(oTlacakTree, "RPT_PU_TopOdberatelia")

        End Select
    End Sub

    ''' <summary>
    ''' Queries are built on the form's Uow, so their objects belong to the same unit of work as the
    ''' rest of the form.
    ''' </summary>
    Public Function GetQuery(Of T)() As XPQuery(Of T)
        Return DataSpolFun.GetQuery(Of T)(Uow)
    End Function


    ''' <summary>
    ''' Pre-checks the partners whose organization matches a row selected in the panel grid. Nothing
    ''' happens when there is no panel.
    ''' </summary>
    Private Sub NastavDeafaultPartnerov()

        ' urcim zoznam default partnerov
        Dim lstDefaltPartneri As List(Of Guid)
        With oTlacakParametreEcoSun


            Dim panel = .Panel
            lstDefaltPartneri = New List(Of Guid)
            If panel IsNot Nothing Then
                For Each zaznamIndex In panel.GridView.GetSelectedRows
                    ' Each selected grid row is cast to tSaldo; rows with no organization are
                    ' skipped.
                    Dim organizacia As tOrganizacia = CType(panel.GridView.GetRow(zaznamIndex), tSaldo).Organizacia
                    If organizacia IsNot Nothing Then
                        lstDefaltPartneri.Add(organizacia.Oid)
                    End If
                Next

                ' nastavenie vybraných partnerov
                If lstDefaltPartneri.Count > 0 AndAlso BCheckedComboBoxEditPartner.Properties.Items.Count > 0 Then
                    ' Matching is by Oid of the tOrganizacia held in each item's Value. Items that
                    ' don't match keep their current check state and are not unchecked.
                    For Each ChckItem As Controls.CheckedListBoxItem In _
                        BCheckedComboBoxEditPartner.Properties.Items.Cast(Of Controls.CheckedListBoxItem)().Where(
                            Function(item) lstDefaltPartneri.Contains(DirectCast(item.Value, tOrganizacia).Oid))
                        ChckItem.CheckState = System.Windows.Forms.CheckState.Checked
                    Next
                End If
            End If
        End With


    End Sub

    ''' <summary>
    ''' Returns partner Oids for the report filter.
    ''' </summary>
    Private Function DajZoznamPartnerov() As List(Of Guid)

        ' An empty SelectedPartners means the Oid of every organization reachable through Uow.
        If String.IsNullOrEmpty(_saldoReportData.SelectedPartners) Then
            '  Ak nie je nastavený žiadny filter partnerov (prázdny zoznam), zoberú sa všetci
            Return (From o In New XPQuery(Of tOrganizacia)(Uow) Select o.Oid).ToList()
        Else
            Dim lstOrgOids As New List(Of Guid)
            ' SelectedPartners is a comma-separated list of GUID strings. For example, two GUIDs
            ' joined by a comma give a list of two Oids. Guid.Parse throws on any entry that isn't
            ' a valid GUID.
            For Each orgOid As String In _saldoReportData.SelectedPartners.Split(",")
                lstOrgOids.Add(Guid.Parse(orgOid))
            Next
            Return lstOrgOids
        End If
    End Function

    ''' <summary>
    ''' Fills the sort-order lookup with one row per eSposobZotriedeniaKnihyFaktur value, using the
    ''' description text.
    ''' </summary>
    Private Sub NastavZoznamZotriedenia()
        ' The backing table is created only on the first call and kept in _tableSposobOcenenia.
        If _tableSposobOcenenia Is Nothing Then
            _tableSposobOcenenia = New DataTable
            _tableSposobOcenenia.Columns.Add(New DataColumn("SposobZotriedenia", GetType(String)))
        End If

        ' With no choice yet, sorting defaults to podlaOrganizacie, which SpustiTlac and
        ' ChcemPridatVlastne both recognise.
        If BLookUpEditSpZoradenia.EditValue Is Nothing Then BLookUpEditSpZoradenia.EditValue = Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaOrganizacie)
        For Each iSpOcenenie In [Enum].GetValues(GetType(eSposobZotriedeniaKnihyFaktur)).Cast(Of eSposobZotriedeniaKnihyFaktur).ToList()
            _tableSposobOcenenia.Rows.Add(Retazce.GetEnumDescription(iSpOcenenie))
        Next

        BLookUpEditSpZoradenia.VypniTriBodkyTlacitka = True
        BLookUpEditSpZoradenia.Properties.DataSource = _tableSposobOcenenia
        BLookUpEditSpZoradenia.Properties.ValueMember = "SposobZotriedenia"
        BLookUpEditSpZoradenia.Properties.DisplayMember = "SposobZotriedenia"
    End Sub

    ''' <summary>
    ''' Returns the overdue bands to report. These are the values of the checked items, or the
    ''' values of all items when none is checked.
    ''' </summary>
    Private Function DajZoznamHranic() As List(Of String)
        Dim zoznam As New List(Of String)
        Dim hranica As String

        For Each hranicaItem In BCheckedComboBoxEditHraniceOmeskania.Properties.Items
            ' CheckState is treated as a Boolean, so both Checked and Indeterminate count as
            ' selected. For example, with bands A (checked), B and C, the result is [A]; with
            ' nothing checked, it is [A, B, C].
            If hranicaItem.CheckState Or
               BCheckedComboBoxEditHraniceOmeskania.Properties.GetItems.GetCheckedValues().Count = 0 Then
                hranica = hranicaItem.Value.ToString()
                ' Items with an empty value are left out in both cases.
                If Not String.IsNullOrEmpty(hranica) Then zoznam.Add(hranica)

            End If
        Next

        Return zoznam
    End Function

    ''' <summary>
    ''' Lists every non-empty band value, ignoring the check state.
    ''' </summary>
    Private Function DajZoznamVsetkychHranic() As List(Of String)
        Dim zoznam As New List(Of String)
        Dim hranica As String

        For Each hranicaItem In BCheckedComboBoxEditHraniceOmeskania.Properties.Items
            hranica = hranicaItem.Value.ToString()
            If Not String.IsNullOrEmpty(hranica) Then zoznam.Add(hranica)
        Next

        Return zoznam
    End Function

    ''' <summary>
    ''' Maps the integer value to each of the four eTypNorritec members; DajZoznamTypov uses it as
    ''' the set of allowed types.
    ''' </summary>
    Private Shared Function GetListEnumTypNorritec() As Dictionary(Of Integer, eTypNorritec)
        Return New Dictionary(Of Integer, eTypNorritec) From {
            {CInt(eTypNorritec.Pohľadávky), eTypNorritec.Pohľadávky},
            {CInt(eTypNorritec.Zalohy), eTypNorritec.Zalohy},
            {CInt(eTypNorritec.Záväzky), eTypNorritec.Záväzky},
            {CInt(eTypNorritec.OpravnaPolozka), eTypNorritec.OpravnaPolozka}
        }


    End Function

    ''' <summary>
    ''' Maps the integer value to each of the eight eSaldoAgenda members, including the Minus
    ''' variants.
    ''' </summary>
    Private Shared Function GetListEnumAgenda() As Dictionary(Of Integer, eSaldoAgenda)
        Return New Dictionary(Of Integer, eSaldoAgenda) From {
            {CInt(eSaldoAgenda.Pokladna), eSaldoAgenda.Pokladna},
            {CInt(eSaldoAgenda.Banka), eSaldoAgenda.Banka},
            {CInt(eSaldoAgenda.FaktúryVystavené), eSaldoAgenda.FaktúryVystavené},
            {CInt(eSaldoAgenda.MajetokNeskladoveho), eSaldoAgenda.MajetokNeskladoveho},
            {CInt(eSaldoAgenda.PokladnaMinus), eSaldoAgenda.PokladnaMinus},
            {CInt(eSaldoAgenda.BankaMinus), eSaldoAgenda.BankaMinus},
            {CInt(eSaldoAgenda.FaktúryPrijaté), eSaldoAgenda.FaktúryPrijaté},
            {CInt(eSaldoAgenda.MajetokNeskladovehoMinus), eSaldoAgenda.MajetokNeskladovehoMinus}
        }

    End Function


    Private Function DajZoznamTypov() As List(Of eTypNorritec)
        ' ak nieje nastavený žiadny filter treba zobrazit vsetky typy saldo, ktore su vo filtracnom kriteriu
        Dim zoznam As New List(Of eTypNorritec)
        Dim listEnum = GetListEnumTypNorritec()
        For Each typSaldoItem In BCheckedComboBoxEditTypNorritec.Properties.Items
            ' Same rule as for overdue bands: no checked item means all items. Only values present
            ' in GetListEnumTypNorritec are kept.
            If typSaldoItem.CheckState Or
               BCheckedComboBoxEditTypNorritec.Properties.GetItems.GetCheckedValues().Count = 0 Then
                ' A value outside the four listed types is silently dropped instead of raising an
                ' error.
                If Not String.IsNullOrEmpty(typSaldoItem.Value.ToString()) AndAlso
                        listEnum.ContainsValue(CType(typSaldoItem.Value, eTypNorritec)) Then zoznam.Add(CType(typSaldoItem.Value, eTypNorritec))
            End If
        Next

        Return zoznam
    End Function

    Private Function DajZoznamAgiend() As List(Of eSaldoAgenda)
        ' ak nieje nastavený žiadny filter treba zobrazit vsetky typy saldo, ktore su vo filtracnom kriteriu
        Dim zoznam As New List(Of eSaldoAgenda)
        Dim hranica As String
        Dim listEnum As Dictionary(Of String, [Enum])

        ' Item values come from BCheckedComboBoxEditTypNorritec and are looked up by eSaldoAgenda
        ' description. A value with no matching description throws KeyNotFoundException.
        For Each typSaldoItem In BCheckedComboBoxEditTypNorritec.Properties.Items
            If typSaldoItem.CheckState Or
               BCheckedComboBoxEditTypNorritec.Properties.GetItems.GetCheckedValues().Count = 0 Then
                hranica = typSaldoItem.Value.ToString()
                If Not String.IsNullOrEmpty(hranica) Then
                    ' The description-to-enum map is rebuilt for every selected item. Each item's
                    ' Value string must equal an eSaldoAgenda description.
                    listEnum = EnumHelper.GetListFromEnumByDescription(GetType(eSaldoAgenda))
                    zoznam.Add(CType(listEnum(hranica), eSaldoAgenda))
                End If
            End If
        Next

        Return zoznam
    End Function

    ''' <summary>
    ''' Does the same lookup as DajZoznamAgiend but takes every non-empty item, whatever its check
    ''' state.
    ''' </summary>
    Private Function DajZoznamVsetkychAgiend() As List(Of eSaldoAgenda)
        ' ak nieje nastavený žiadny filter treba zobrazit vsetky typy saldo, ktore su vo filtracnom kriteriu
        Dim zoznam As New List(Of eSaldoAgenda)
        Dim hranica As String
        Dim listEnum As Dictionary(Of String, [Enum])

        For Each typSaldoItem In BCheckedComboBoxEditTypNorritec.Properties.Items
            hranica = typSaldoItem.Value.ToString()
            If Not String.IsNullOrEmpty(hranica) Then
                listEnum = EnumHelper.GetListFromEnumByDescription(GetType(eSaldoAgenda))
                zoznam.Add(CType(listEnum(hranica), eSaldoAgenda))
            End If
        Next

        Return zoznam
    End Function

    Private Function DajZoznamOrganizacii() As List(Of tOrganizacia)
        ' Returns every organization in Uow, ordered by Nazov.
        Return (From o In New XPQuery(Of tOrganizacia)(Uow) Order By o.Nazov Select o).ToList()
    End Function

    ''' <summary>
    ''' The empty-value prompt depends on the number of items: exactly one item shows "Bez
    ''' hospodárskeho strediska", and zero or two or more show "Všetky hospodárske strediská".
    ''' </summary>
    Private Sub NastavVlastnostiEditHS()
        If EditHospodarskeStrediska.Properties.GetItems.Count = 1 Then
            EditHospodarskeStrediska.Properties.NullValuePrompt = "Bez hospodárskeho strediska"
        Else
            EditHospodarskeStrediska.Properties.NullValuePrompt = "Všetky hospodárske strediská"
        End If
    End Sub
End Class
End Namespace
