' Prepares the saldo report parameter panel each time its group is shown, adapting it to the
' report selected by oTlacakTree.ParentIndex. It first sets up the dates and sorting, then fills
' the partner list from organizations, the account and HS editors, the document type list gathered
' across every accounting year, and the agenda list. The agenda list is either fixed by the report
' index or read from tSaldo data. After that, a final Select Case on the same index shows or hides
' layout items and fills default delay bounds and display choices. Every step reads the shared Uow
' and oTlacakTree.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Partial Class TlacakPuSaldo
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Rebuilds item lists and layout visibility from the current report index, so repeated calls
    ''' depend on the lists starting empty from earlier setup.
    ''' </summary>
    Public Overrides Sub PoShowGroup()

        ' The base group setup runs first, so everything below can overwrite the visibility and
        ' values it leaves.
        MyBase.PoShowGroup()

        ' Both date helpers run before the date check further down, which only corrects a value
        ' they or the base call left in BDateEditKDatumu.
        NastavKDatumu()
        NastavRozsahDatumov()

        NastavZoznamZotriedenia()

        ' Organizations are read ordered by Nazov and flattened to Name and Oid pairs, so the
        ' partner list shows in alphabetical order.
        Dim cbMnemonicovZoskupenia = (From o In Uow.Query(Of tOrganizacia)
                                      Order By o.Nazov
                                      Select New tReportOrganizationFlat With {.Name = o.Nazov, .Oid = o.Oid}).ToList

        ' Binds the partner combo to the flat list, with Name shown and Oid as the value, and ties
        ' the selection to SelectedPartners on _saldoReportData.
        ObneDor.Fw.Win.SpolFun.BindCheckedComboBox(BCheckedComboBoxEditPartner, cbMnemonicovZoskupenia, "Name", "Oid", "SelectedPartners", _saldoReportData)

        With BCheckedComboBoxEditPartner.Properties.Items
            ' Each organization also becomes a CheckedListBoxItem whose Value is its Oid and whose
            ' Description is its name, in the same alphabetical order.
            .AddRange(cbMnemonicovZoskupenia.Select(Function(x)
                                                        Dim item = New CheckedListBoxItem

                                                        item.Value = x.Oid
                                                        item.Description = x.Name

                                                        Return item
                                                    End Function).ToArray)
        End With

        ' The account and HS editors are filled only when MamPouzitUcet allows it. Otherwise both
        ' layout items are hidden, so their values play no visible part.
        If MamPouzitUcet() Then
            BCheckedComboBoxEditUcet.NastavUnikatneUctySaldo(Uow)

            NastavHSPreVyber()
            NastavVlastnostiEditHS()
        Else
            LayCtrlUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemHS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The sorting choice is offered only for indexes 701, 301 and 705. The same set controls
        ' the payments option further down.
        If oTlacakTree.ParentIndex = 701 Or oTlacakTree.ParentIndex = 301 Or oTlacakTree.ParentIndex = 705 Then
            BLayoutControlItemSpZoradenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemSpZoradenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' TYPY DOKLADOV BLayoutControlItemTypDokladu
        If {701, 702, 703, 710, 704, 705, 706}.Contains(oTlacakTree.ParentIndex) Then
            ' For the listed report indexes, the document type editor is shown and filled from
            ' every accounting year.
            ObneDor.Fw.Win.ExtensionsControl.SetVisibility(layTypyDokladov, True, True)

            Dim zoznamTypovDokladov As New List(Of String)

            ' The "bez typu" entry is added before the real codes, but the later Distinct and
            ' Order By sort it among them rather than keeping it first.
            zoznamTypovDokladov.Add("bez typu")
            ' Each accounting year found in tUctovnyRok is queried through its own year unit of
            ' work, which Using disposes before the next year opens.
            For Each rok As Integer In (From o In Uow.Query(Of tUctovnyRok) Select o.Zaciatok.Year)

                Using UOWRok As UnitOfWorkEcoSun = ADE.DajUowRok(rok, "1")

                    ' Keeps types whose TypPohybu.Kod is below 150, in 200–249 or in 300–499. For
                    ' example, 120 and 460 pass, while 170, 260 and 500 are dropped.
                    zoznamTypovDokladov.AddRange((From o As tDokladTyp In UOWRok.Query(Of tDokladTyp) Where o.TypPohybu.Kod < 150 OrElse (o.TypPohybu.Kod >= 200 AndAlso o.TypPohybu.Kod < 250) OrElse (o.TypPohybu.Kod >= 300 AndAlso o.TypPohybu.Kod < 400) OrElse (o.TypPohybu.Kod >= 400 AndAlso o.TypPohybu.Kod < 500) Order By o.Kod Select o.Kod).ToList)

                End Using

            Next

            ' The same code in several years appears once after Distinct, and the final list is
            ' sorted as text.
            zoznamTypovDokladov = (From x As String In zoznamTypovDokladov.Distinct Order By x Select x).ToList

            ' Bound with no display or value member and no target object, so the plain strings
            ' serve as both text and value.
            ObneDor.Fw.Win.SpolFun.BindCheckedComboBox(BCheckedComboBoxEditTypyDokladov, zoznamTypovDokladov, "", "", Nothing, Nothing)

        Else
            ObneDor.Fw.Win.ExtensionsControl.SetVisibility(layTypyDokladov, False, False)
        End If

        ' Set to True when the report index fixes the agenda items itself. When it stays False,
        ' the items are read from tSaldo instead.
        Dim aktualizujTyp As Boolean = False

        Select Case oTlacakTree.ParentIndex

            ' For 301–304, the agenda editor is locked. Its single item depends on the parent form
            ' type, and if the form is neither grid, no item is added and CheckAll checks nothing.
            Case 301, 302, 303, 304

                BCheckedComboBoxEditTypNorritec.Enabled = False

                If TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFD Then

                    ' The raw value -1 is cast to eSaldoAgenda, and its enum description becomes
                    ' the item text.
                    BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(CType(-1, eSaldoAgenda)))

                ElseIf TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFV Then

                    BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(eSaldoAgenda.Pohladavka))

                End If

                BCheckedComboBoxEditTypNorritec.CheckAll()
                aktualizujTyp = True

            ' Index 708 gets two fixed agenda entries, built from the raw values -1 and -6, both
            ' checked.
            Case 708

                BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(CType(-1, eSaldoAgenda)))
                BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(CType(-6, eSaldoAgenda)))
                BCheckedComboBoxEditTypNorritec.CheckAll()
                aktualizujTyp = True

            ' Index 709 lists Pohladavka and Zavazky, both checked.
            Case 709

                BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(eSaldoAgenda.Pohladavka))
                BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(eSaldoAgenda.Zavazky))
                BCheckedComboBoxEditTypNorritec.CheckAll()
                aktualizujTyp = True
        End Select

        If aktualizujTyp = False Then
            ' Groups tSaldo rows by Agenda while skipping zero, so each non-zero agenda in the
            ' data yields one entry.
            Dim zoznamAgend = (From sp In Uow.Query(Of tSaldo)
                               Where sp.Agenda <> 0
                               Group By sp.Agenda Into Group
                               Select New With {Agenda}
                               Distinct).ToList
            ' Ordering uses Agenda.ToString, so entries sort by enum name text rather than by
            ' numeric value.
            For Each hs In zoznamAgend.OrderBy(Function(x) x.Agenda.ToString)
                If DataSpolFun.MaHodnotu(hs.Agenda) AndAlso hs.Agenda <> 0 Then
                    BCheckedComboBoxEditTypNorritec.Properties.Items.Add(Retazce.GetEnumDescription(hs.Agenda))

                End If
            Next
            ' If the data holds no usable agenda, a single empty item is added so the editor is
            ' never without items.
            If BCheckedComboBoxEditTypNorritec.Properties.Items.Count = 0 Then
                BCheckedComboBoxEditTypNorritec.Properties.Items.Add(String.Empty)
            End If

        End If

        ' All three delay groups start hidden. Only the 303/703 and 710 branches below show them
        ' again.
        GroupHranicaOmeskania1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        GroupHranicaOmeskania2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        GroupHranicaOmeskania3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' A present value equal to the default Date, which is what CDate(Nothing) gives, is
        ' replaced by the current time. Any other date is kept.
        If DataSpolFun.MaHodnotu(BDateEditKDatumu.EditValue) Then
            If CDate(BDateEditKDatumu.EditValue) = CDate(Nothing) Then
                BDateEditKDatumu.EditValue = Now()
            End If
        End If

        ' Runs only after the agenda items are complete, whichever branch filled them.
        MyBase.NacitajHodnotuPrvku(BCheckedComboBoxEditTypNorritec)

        ' The payments option uses the same index set, 701, 301 and 705, as the sorting choice.
        BLayoutControlItemRoypisatUhrady.Visibility = If({701, 301, 705}.Contains(oTlacakTree.ParentIndex), DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

        ' Hidden by default. Only the 301/701/705, 302/702 and 304/704 branches show it again.
        layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


        'Zmeny layoutu na formulari podla typu ustawu
        Select Case oTlacakTree.ParentIndex
            ' These indexes show the partner choice and hide the delay bound inputs, the display
            ' choice and the per-partner sum option.
            Case 301, 701, 705

                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


            Case 302, 702

                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' vyplni implicitny post
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' The text bound list is filled only when empty, so a value the user entered
                ' earlier survives a later show.
                If Not DataSpolFun.MaHodnotu(BTextEditHraniceOmeskania.EditValue) Then
                    BTextEditHraniceOmeskania.EditValue = "14,30,60,90"
                End If


                ' Only the 302/702 branch shows the per-partner sum option.
                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' These indexes use three numeric delay bounds and no partner selection.
            Case 303, 703
                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                GroupHranicaOmeskania1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                GroupHranicaOmeskania2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                GroupHranicaOmeskania3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The fourth bound stays hidden here, so only three groups are used.
                BLayoutControlItemHranica4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' Only a present value of zero is replaced. For example, 0 becomes 30, 45 stays
                ' 45, and a missing value is left untouched. The same applies to the 60 and 90
                ' defaults below.
                If DataSpolFun.MaHodnotu(BCalcEditHranica1.EditValue) Then
                    If CInt(BCalcEditHranica1.EditValue) = 0 Then
                        BCalcEditHranica1.EditValue = 30
                    End If
                End If

                If DataSpolFun.MaHodnotu(BCalcEditHranica2.EditValue) Then
                    If CInt(BCalcEditHranica2.EditValue) = 0 Then
                        BCalcEditHranica2.EditValue = 60
                    End If
                End If

                If DataSpolFun.MaHodnotu(BCalcEditHranica3.EditValue) Then
                    If CInt(BCalcEditHranica3.EditValue) = 0 Then
                        BCalcEditHranica3.EditValue = 90
                    End If
                End If
            ' Index 710 is like 303/703 but also shows the fourth bound.
            Case 710

                'vsetci partneri
                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                'Hranice omeskania
                GroupHranicaOmeskania1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                GroupHranicaOmeskania2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                GroupHranicaOmeskania3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemHranica4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' The defaults here are 14, 21, 60 and 90, again replacing only present zero
                ' values.
                If DataSpolFun.MaHodnotu(BCalcEditHranica1.EditValue) Then
                    If CInt(BCalcEditHranica1.EditValue) = 0 Then
                        BCalcEditHranica1.EditValue = 14
                    End If
                End If

                If DataSpolFun.MaHodnotu(BCalcEditHranica2.EditValue) Then
                    If CInt(BCalcEditHranica2.EditValue) = 0 Then
                        BCalcEditHranica2.EditValue = 21
                    End If
                End If

                If DataSpolFun.MaHodnotu(BCalcEditHranica3.EditValue) Then
                    If CInt(BCalcEditHranica3.EditValue) = 0 Then
                        BCalcEditHranica3.EditValue = 60
                    End If
                End If

                If DataSpolFun.MaHodnotu(BCalcEditHranica4.EditValue) Then
                    If CInt(BCalcEditHranica4.EditValue) = 0 Then
                        BCalcEditHranica4.EditValue = 90
                    End If
                End If

            ' These indexes add the foreign currency item and the display choice, and they hide
            ' the agenda editor.
            Case 304, 704

                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCudziaMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                BLayoutControlItemTypNorritec.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                ' Default partners are set only for 704, not for 304.
                If oTlacakTree.ParentIndex = 704 Then
                    NastavDeafaultPartnerov()
                End If

                ' Each choice is added and then given its caption through PremenujItem, which
                ' takes the value and its new caption as matching arrays.
                BImageComboBoxEditCoZobrazit.PridajItem(SaldoReportData.CoZobrazit.Pohladavky)
                BImageComboBoxEditCoZobrazit.PremenujItem({SaldoReportData.CoZobrazit.Pohladavky}, {"Pohľadávky"})
                BImageComboBoxEditCoZobrazit.PridajItem(SaldoReportData.CoZobrazit.Zavazky)
                BImageComboBoxEditCoZobrazit.PremenujItem({SaldoReportData.CoZobrazit.Zavazky}, {"Záväzky"})
                BImageComboBoxEditCoZobrazit.PridajItem(SaldoReportData.CoZobrazit.PohladavkyAjZavazky)
                BImageComboBoxEditCoZobrazit.PremenujItem({SaldoReportData.CoZobrazit.PohladavkyAjZavazky}, {"Pohľadávky aj záväzky"})

                ' The display choice defaults to both kinds and stays editable, unless the 304
                ' check below locks it.
                BImageComboBoxEditCoZobrazit.EditValue = SaldoReportData.CoZobrazit.PohladavkyAjZavazky
                BImageComboBoxEditCoZobrazit.Enabled = True

                If oTlacakTree.ParentIndex = 304 Then

                    ' The exact, case-sensitive node name decides the locked value. Any other name
                    ' for index 304 falls to Pohladavky.
                    If oTlacakTree.NodeNazov.Equals("Odsúhlasenie záväzkov") Then
                        BImageComboBoxEditCoZobrazit.EditValue = SaldoReportData.CoZobrazit.Zavazky
                        BImageComboBoxEditCoZobrazit.Enabled = False
                    Else
                        BImageComboBoxEditCoZobrazit.EditValue = SaldoReportData.CoZobrazit.Pohladavky
                        BImageComboBoxEditCoZobrazit.Enabled = False
                    End If

                End If
            ' Index 706 shows partners without the removed-partner option and renames the range
            ' checkbox text.
            Case 706
                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemTypNorritec.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                CheckEditOdDo.Text = "Opravné položky od - do"
            ' Index 707 sets the same visibility as 706 but keeps the checkbox text unchanged.
            Case 707
                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemTypNorritec.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' For 708 and 709, only the agenda editor stays visible among these items. Its entries
            ' were already fixed in the earlier Select Case.
            Case 708, 709
                BLayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layPridatAjOdstranenychPartnerov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemTypNorritec.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                BLayoutControlItemHraniceOmeskania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemHraniceOmeskaniaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemCoZobrazit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemSumZaPartnera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End Select

    End Sub

End Class
End Namespace
