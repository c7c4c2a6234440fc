' Drives the print dialog for a group of report nodes, choosing behaviour by
' oTlacakTree.ParentIndex. PoShowGroup creates a fresh Uow, binds the vykaz lookup to the record
' type for the node and preselects the row from the calling panel's grid, which fires
' EditValueChanged to fill the checked combo with that vykaz's groups, rows or codes. Tlac rejects
' a vykaz flagged for recalculation, runs the base print step, then has PripravMainKolekciu fill
' MainCollection and calls PripravReport with the report name for the node. The combo's checked
' entries, read through DajZoznamSkupin or DajZoznamRiadkov, decide which rows reach the report,
' and the several Select Case blocks on ParentIndex share one set of node numbers that must stay
' in step.
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Pu
''' <summary>
''' Every query, lookup source and collection in the class is built on whichever Uow is current when
''' it runs, and PoShowGroup replaces that Uow each time the group is shown.
''' </summary>
Public Class TlacakPuVystupy
    ''' <summary>
    ''' The initializer runs right after MyBase.New and before the rest of the constructor body, so
    ''' the Cesty lookup that sets tempDirectory below can already use it.
    ''' </summary>
    Private AplikaciaData As Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData
#Region "-------------------------------------- - konstruktor ---------------------------------------"
    ''' <summary>
    ''' Only builds the controls; TypTlacenia, tempDirectory and Uow are left as the base class sets
    ''' them, and Uow gets a value later in PoShowGroup.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lParamParSelneRix As TlacakParametreSelneRix, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        ' Print output goes under the temporary folder from the application-data defaults.
        Me.tempDirectory = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.AplikacnaData, Fw.Base.EnumDefDir.Temp)
        ' This session serves until PoShowGroup replaces it with a new one.
        Me.Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

#End Region
#Region "-------------------------------------- Parametre  --------------------------------------"
    ''' <summary>
    ''' Only forwards to the base class; the override gives node-specific setup a place to go.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
#End Region
#Region "-------------------------------------- Tlac --------------------------------------"
    ''' <summary>
    ''' Runs in three stages: the recalculation guard for the selected vykaz, the base Tlac, and
    ''' then collection and report preparation. Returns False only when the guard stops it; once the
    ''' guard passes it returns True even when MyBase.Tlac returns False and nothing is prepared.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' Each node reads EditValue as the record type PoShowGroup bound to the lookup for the
        ' same node, so the cast only holds while both Select Case lists map nodes to the same
        ' types.
        Select Case Me.oTlacakTree.ParentIndex
            Case 319, 325, 3192
                Dim r As ObneDor.EcoSun.Data.tDphVykaz = Me.BGridLookUpEditXnoVykaz.EditValue
                If JePotrebnyPrepocet(r.PotrebnyPrepocet) Then Return False
            Case 320, 3202
                Dim r As ObneDor.EcoSun.Data.tKontrolnyVykaz = Me.BGridLookUpEditXnoVykaz.EditValue
                ' A KV record has no flag of its own here; the flag comes from the DPH vykaz it
                ' links to.
                If JePotrebnyPrepocet(r.VykazDPH.PotrebnyPrepocet) Then Return False
            Case 321
                Dim r As ObneDor.EcoSun.Data.tSuhrnnyVykaz = Me.BGridLookUpEditXnoVykaz.EditValue
                If JePotrebnyPrepocet(r.PotrebnyPrepocet) Then Return False
            Case 322, 324
                Dim r As ObneDor.EcoSun.Data.tOssVykaz = Me.BGridLookUpEditXnoVykaz.EditValue
                If JePotrebnyPrepocet(r.PotrebnyPrepocet) Then Return False
            ' Node 323 goes on to the base step without any recalculation check.
            Case 323
        End Select
        ' Collection and report are prepared only after the base Tlac accepts the request.
        If MyBase.Tlac(odkial, cotlacim) Then
            ' Both branches build the same collection; the JeToMojPanel branch also forces
            ' OdkialTlacim to PodlaGridu before the build.
            If MyBase.JeToMojPanel Then
                Me.OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
                ' odkial is passed to a parameter declared As Integer, so the enum value is
                ' converted implicitly.
                Me.PripravMainKolekciu(odkial)
            Else
                Me.PripravMainKolekciu(odkial)
            End If
            Select Case Me.oTlacakTree.ParentIndex
                Case 319
                    Me.PripravReport("RPT_PU_PrehladDokladovDPH", Me.oTlacakTree.NodeNazov)
                Case 3192
                    ' The same checkbox picks the report in ChcemPridatVlastne, so printing and
                    ' custom-print registration use the same layout.
                    If Me.BCheckEditSumarDruhCislo.Checked Then
                        Me.PripravReport("RPT_PU_PrehladDokladovDPH_od1-7-2025sumar", Me.oTlacakTree.NodeNazov)
                    Else
                        Me.PripravReport("RPT_PU_PrehladDokladovDPH_od1-7-2025", Me.oTlacakTree.NodeNazov)
                    End If
                Case 320, 3202
                    Dim lKontrolnyVykaz As ObneDor.EcoSun.Data.tKontrolnyVykaz = Me.BGridLookUpEditXnoVykaz.EditValue
                    ' Parameter1 carries the period number and Parameter2 the year. For example, a
                    ' quarterly KV with Kvartal 2 gives Parameter1 "2", while a monthly one with
                    ' Mesiac 11 gives "11". For any other TypObdobia, Parameter1 keeps whatever
                    ' value it had before.
                    If lKontrolnyVykaz IsNot Nothing Then
                        If lKontrolnyVykaz.TypObdobia = ObneDor.EcoSun.Data.eKontrolnyPlatca.Kvartálny Then
                            Me.parentTlacakParam.objtParametreReport.Parameter1 = lKontrolnyVykaz.Kvartal.ToString
                        ElseIf lKontrolnyVykaz.TypObdobia = ObneDor.EcoSun.Data.eKontrolnyPlatca.Mesačný Then
                            Me.parentTlacakParam.objtParametreReport.Parameter1 = lKontrolnyVykaz.Mesiac.ToString
                        End If
                        Me.parentTlacakParam.objtParametreReport.Parameter2 = lKontrolnyVykaz.Rok.ToString
                    End If
                    ' The Sadzby layout matches the sort that PripravMainKolekciu applies when
                    ' this checkbox is checked (rate first), so the layout and the row order
                    ' change together.
                    If Me.CheckEditFajkaSadzby.Checked Then
                        Me.PripravReport("RPT_PU_PrehladDokladovKontrolnyVykazSadzby", Me.oTlacakTree.NodeNazov)
                    Else
                        Me.PripravReport("RPT_PU_PrehladDokladovKontrolnyVykaz", Me.oTlacakTree.NodeNazov)
                    End If
                Case 321
                    Me.PripravReport("RPT_PU_PrehladDokladovSuhrnnyVykaz", Me.oTlacakTree.NodeNazov)
                Case 322
                    Me.PripravReport("RPT_PU_PrehladDokladovOssVykaz", Me.oTlacakTree.NodeNazov)
                Case 324
                    Me.PripravReport("RPT_PU_SumarnyPrehladOssVykaz", Me.oTlacakTree.NodeNazov)
                Case 325
                    Me.PripravReport("RPT_PU_PrehladVykazuDPH", Me.oTlacakTree.NodeNazov)
                Case 323

            End Select
        End If
        ' Reached whenever the guard passed, whatever MyBase.Tlac returned.
        Return True
    End Function
#End Region
#Region "-------------------------------------- Vlastne tlace --------------------------------------"
    ''' <summary>
    ''' Registers a custom print for the node only when TypStav is Vlastny, using the same
    ''' node-to-report mapping and the same checkbox choices as Tlac; a report name changed in one
    ''' place has to change in the other.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 319
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovDPH")
                Case 3192
                    If Me.BCheckEditSumarDruhCislo.Checked Then
                        MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovDPH_od1-7-2025sumar")
                    Else
                        MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovDPH_od1-7-2025")
                    End If
                Case 320, 3202
                    If Me.CheckEditFajkaSadzby.Checked Then
                        MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovKontrolnyVykazSadzby")
                    Else
                        MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovKontrolnyVykaz")
                    End If
                Case 321
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovSuhrnnyVykaz")
                Case 322
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladDokladovOssVykaz")
                Case 324
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_SumarnyPrehladOssVykaz")
                Case 325
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PrehladVykazuDPH")
                Case 323

            End Select
        End If
    End Sub
#End Region
#Region "-------------------------------------- Priprav kolekcie--------------------------------------"
    ''' <summary>
    ''' Sets TypCollection and fills MainCollection for the node. Nodes 319, 3192, 325, 320 and 3202
    ''' take the collection computed by VypocetTlacakDph, while 321, 322 and 324 start from an empty
    ''' XPCollectionSunDisplay and fill it row by row below. The result is True for every node,
    ''' including 323 and unlisted ones, where nothing is built.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        PripravMainKolekciu = True
        Select Case Me.oTlacakTree.ParentIndex
            Case 319, 3192
                Me.TypCollection = GetType(ObneDor.EcoSun.Data.tTlacakDph)
                ' tuto kolekciu nebudem napajat z DB, ale naplnim ju priamo v tomto tvare
                Dim lvypocetDph As New ObneDor.EcoSun.Data.VypocetTlacakDph(Me.Uow)
                ' The new list is replaced at once by the result of DajZoznamSkupin, so the combo
                ' selection decides which groups are computed.
                Dim lvypocetcol As New Collections.Generic.List(Of ObneDor.EcoSun.Data.eSkupinaVykazuDPH)
                lvypocetcol = Me.DajZoznamSkupin
                ' EditValue is passed straight through, so it must already hold the tDphVykaz
                ' bound for these nodes.
                lvypocetDph.VypocetPrehladuDokladovDPH(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)
                MyBase.MainCollection = lvypocetDph.prehladDokladovCollection
                ' Parameter1 receives the checkbox's Boolean. PoShowGroup shows this checkbox only
                ' for 3192, but for 319 its state is still read.
                Me.parentTlacakParam.objtParametreReport.Parameter1 = Me.BCheckEditDoplnUdaje.Checked

            Case 325 'Výkaz DPH
                Me.TypCollection = GetType(ObneDor.EcoSun.Data.tDphVykazRiadok)
                ' tuto kolekciu nebudem napajat z DB, ale naplnim ju priamo v tomto tvare
                Dim lvypocetDph As New ObneDor.EcoSun.Data.VypocetTlacakDph(Me.Uow)
                Dim lvypocetcol As Collections.Generic.List(Of String) = Me.DajZoznamRiadkov
                lvypocetDph.RiadkyPrehladuDokladovDPH(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)
                MyBase.MainCollection = lvypocetDph.prehladDokladovCollection
            Case 320, 3202 'Kontrolny výkaz
                Me.TypCollection = GetType(ObneDor.EcoSun.Data.tTlacakKontrolnyVykaz)
                ' tuto kolekciu nebudem napajat z DB, ale naplnim ju priamo v tomto tvare
                Dim lvypocetDph As New ObneDor.EcoSun.Data.VypocetTlacakDph(Me.Uow)
                Dim lvypocetcol As New Collections.Generic.List(Of String)
                lvypocetcol = Me.DajZoznamRiadkov
                ' The same row list feeds both calculations; only the computation differs between
                ' 320 and 3202.
                If Me.oTlacakTree.ParentIndex = 320 Then
                    lvypocetDph.VypocetPrehladuDokladovKV(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)
                ElseIf Me.oTlacakTree.ParentIndex = 3202 Then
                    lvypocetDph.VypocetPrehladuDokladovKVDodatocny(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)
                End If

                MyBase.MainCollection = lvypocetDph.prehladDokladovCollection

                If Me.oTlacakTree.ParentIndex = 3202 Then
                    ' For 3202 a row is kept if Zaklad, Dph or CelkomVykaz is nonzero or StavDP is
                    ' '1' or '2'; for 320 only a nonzero Zaklad or Dph keeps it. For example, a
                    ' row with Zaklad 0, Dph 0 and StavDP '2' prints under 3202 but is filtered
                    ' out under 320.
                    MainCollection.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<>0 Or {1}<>0 Or {2}<>0 Or {3}='1' Or {4}='2'",
                                                                                 "Zaklad", "Dph", "CelkomVykaz", "StavDP", "StavDP"))
                Else
                    MainCollection.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<>0 Or {1}<>0", "Zaklad", "Dph"))
                End If

                ' With the checkbox checked, rows are ordered by DphSadzba.Percento and then
                ' CisloDokladu. Otherwise they are ordered by DruhDokladu, CisloDokladu and then
                ' Percento, so the rate becomes only the last tiebreaker.
                If Me.CheckEditFajkaSadzby.Checked Then
                    MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "DphSadzba", "Percento"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}", "CisloDokladu"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                Else
                    MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}", "DruhDokladu"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}", "CisloDokladu"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    MainCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "DphSadzba", "Percento"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                End If
            Case 321 'Suhrny výkaz
                Me.TypCollection = GetType(ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok)
                ' The collection must exist before VypocetPrehladuDokladovPreSuhrnnyVykaz runs,
                ' because that method only adds to MainCollection.
                Me.MainCollection = New Fw.Data.XPCollectionSunDisplay(Me.Uow, Me.TypCollection, False)

                Dim lvypocetcol As New Collections.Generic.List(Of String)
                lvypocetcol = Me.DajZoznamRiadkov
                ' EditValue is converted to tSuhrnnyVykaz at the call, which matches the lookup
                ' type PoShowGroup binds for 321.
                VypocetPrehladuDokladovPreSuhrnnyVykaz(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)
            Case 322, 324 'Oss výkaz
                Me.TypCollection = GetType(ObneDor.EcoSun.Data.tOssVykazRiadok)
                Me.MainCollection = New Fw.Data.XPCollectionSunDisplay(Me.Uow, Me.TypCollection, False)

                Dim lvypocetcol As New Collections.Generic.List(Of String)
                lvypocetcol = Me.DajZoznamRiadkov
                VypocetPrehladuDokladovPreOssVykaz(Me.BGridLookUpEditXnoVykaz.EditValue, lvypocetcol)


            Case 323

        End Select
    End Function


    ''' <summary>
    ''' Adds to the existing MainCollection the tDph rows whose KV detail row belongs to lVykaz and
    ''' whose definition row code is in lZoznamRiadkov, in CisloDokladu order. It needs
    ''' MainCollection created beforehand; an empty list matches nothing and adds no rows.
    ''' </summary>
    Public Sub VypocetPrehladuDokladovPreKontrolnyVykaz(lVykaz As ObneDor.EcoSun.Data.tKontrolnyVykaz, lZoznamRiadkov As Collections.Generic.List(Of String))
        ' The query projects only the key columns; the full objects are loaded one by one below,
        ' in the list's order, so the ordering carries into MainCollection.
        Dim kvToDelete = (From vr In (New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tDph)(Me.Uow))
                          Where vr.KontrolnyVykazDetail.Riadok.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamRiadkov.Contains(vr.KontrolnyVykazDetail.Riadok.Definicia.Riadok)
                          Order By vr.CisloDokladu
                          Select New With {vr.CisloDokladu, vr.Oid, .RiadokKV = vr.KontrolnyVykazDetail.Riadok.Definicia.Riadok}).ToList
        For Each vr In kvToDelete
            ' Each Oid is looked up again through Uow, giving one object fetch per matching row.
            Dim lKM As ObneDor.EcoSun.Data.tDph = Me.Uow.FindObject(Of ObneDor.EcoSun.Data.tDph)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", vr.Oid))
            MainCollection.Add(lKM)
        Next

    End Sub

    ''' <summary>
    ''' Adds the tSuhrnnyVykazRiadok rows of lVykaz whose Kod is in lZoznamRiadkov, ordered by
    ''' KodStatu. When DajZoznamRiadkov returns an empty list, for example when the combo held only
    ''' its empty placeholder, the collection stays empty.
    ''' </summary>
    Public Sub VypocetPrehladuDokladovPreSuhrnnyVykaz(lVykaz As ObneDor.EcoSun.Data.tSuhrnnyVykaz, lZoznamRiadkov As Collections.Generic.List(Of String))
        Dim kvToDelete = (From vr In (New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok)(Me.Uow))
                          Where vr.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamRiadkov.Contains(vr.Kod)
                          Order By vr.KodStatu
                          Select New With {vr.KodStatu, vr.Oid, vr.Kod}).ToList
        For Each vr In kvToDelete
            Dim lKM As ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok = Me.Uow.FindObject(Of ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", vr.Oid))
            MainCollection.Add(lKM)
        Next

    End Sub

    ''' <summary>
    ''' Works like the SuhrnnyVykaz version on tOssVykazRiadok: it filters by Kod from the combo,
    ''' orders by KodStatu and reloads each row by Oid before adding it to MainCollection.
    ''' </summary>
    Public Sub VypocetPrehladuDokladovPreOssVykaz(lVykaz As ObneDor.EcoSun.Data.tOssVykaz, lZoznamRiadkov As Collections.Generic.List(Of String))
        Dim kvToDelete = (From vr In (New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOssVykazRiadok)(Me.Uow))
                          Where vr.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamRiadkov.Contains(vr.Kod)
                          Order By vr.KodStatu
                          Select New With {vr.KodStatu, vr.Oid, vr.Kod}).ToList
        For Each vr In kvToDelete
            Dim lKM As ObneDor.EcoSun.Data.tOssVykazRiadok = Me.Uow.FindObject(Of ObneDor.EcoSun.Data.tOssVykazRiadok)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", vr.Oid))
            MainCollection.Add(lKM)
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Returns a query bound to the current Uow through DataSpolFun, so its results belong to the
    ''' same session as the collections built here.
    ''' </summary>
    Function GetQuery(Of T)() As DevExpress.Xpo.XPQuery(Of T)
        Return Fw.Data.DataSpolFun.GetQuery(Of T)(Me.Uow)
    End Function


    ''' <summary>
    ''' Converts combo entries back to eSkupinaVykazuDPH values. EditValueChanged stores each group
    ''' as its enum description, and this looks the text up in the description-keyed dictionary to
    ''' recover the value. Empty entries are skipped, so the placeholder item alone yields an empty
    ''' list.
    ''' </summary>
    Private Function DajZoznamSkupin() As Collections.Generic.List(Of ObneDor.EcoSun.Data.eSkupinaVykazuDPH)
        '-1 - všetky riadky
        '0 - zatiaľ žiadna skupina
        Dim lZoznam As New Collections.Generic.List(Of ObneDor.EcoSun.Data.eSkupinaVykazuDPH)
        Dim lstr As String
        For Each lSkupina In Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items
            ' Under loose typing, CheckState Or Boolean is evaluated as a number, so an item
            ' counts when its CheckState is not Unchecked or when nothing in the combo is checked.
            ' For example, with entries A and B and neither checked, both A and B are returned.
            If lSkupina.CheckState Or Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.GetItems.GetCheckedValues.Count = 0 Then
                lstr = lSkupina.Value.ToString
                If Not String.IsNullOrEmpty(lstr) Then
                    ' The dictionary is rebuilt for each counted item. A text that is not a
                    ' description of any eSkupinaVykazuDPH value would make Item throw rather than
                    ' be skipped.
                    Dim listSkupina As Dictionary(Of String, [Enum]) = Fw.Data.EnumHelper.GetListFromEnumByDescription(GetType(ObneDor.EcoSun.Data.eSkupinaVykazuDPH))
                    lZoznam.Add(CType(listSkupina.Item(lstr), ObneDor.EcoSun.Data.eSkupinaVykazuDPH))
                End If
            End If
        Next
        Return lZoznam
    End Function

    ''' <summary>
    ''' Returns the text of each counted combo entry, using the same rule as DajZoznamSkupin:
    ''' checked entries, or all entries when none are checked.
    ''' </summary>
    Private Function DajZoznamRiadkov() As Collections.Generic.List(Of String)
        Dim retval As New Collections.Generic.List(Of String)
        Dim lstr As String
        For Each lItemRiadok In Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items
            If lItemRiadok.CheckState Or Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.GetItems.GetCheckedValues.Count = 0 Then
                lstr = lItemRiadok.Value.ToString
                ' This drops the empty placeholder that EditValueChanged adds when a vykaz has no
                ' usable values.
                If Not String.IsNullOrEmpty(lstr) Then
                    retval.Add(lstr)
                End If
            End If
        Next
        Return retval
    End Function


#Region "-------------------------------------- Validator --------------------------------------"
    ''' <summary>
    ''' Blocks printing until a vykaz is picked. The check compares oTlacakTree.Index against 319,
    ''' 320, 321, 322, 324 and 325, and it is skipped entirely when JeToMojPanel is True.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Not Me.JeToMojPanel Then
            If (Me.oTlacakTree.Index = 319 Or Me.oTlacakTree.Index = 320 Or Me.oTlacakTree.Index = 321 Or Me.oTlacakTree.Index = 322 Or Me.oTlacakTree.Index = 324 Or
                    Me.oTlacakTree.Index = 325) AndAlso Not Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoVykaz.EditValue) Then
                ' The warning is shown before returning False.
                Fw.Win.Info.Vystraha("Vyberte výkaz, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If
        Return True
    End Function

#End Region
    ''' <summary>
    ''' Prepares the dialog each time the group is shown. After the base step it creates a new Uow,
    ''' sets the label and hidden fields per node, binds the lookup to that node's vykaz type and
    ''' preselects the vykaz from the calling panel, and finally toggles the node-specific
    ''' checkboxes.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' A new session on every showing, so the lookup source and every later query and
        ' collection use this one rather than the one made in the constructor.
        Me.Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Select Case Me.oTlacakTree.ParentIndex
            Case 319, 325, 3192
                Me.BLayoutControlItemVykaz.Text = "Výber DPH výkazu"
                ' The KDatumu field is hidden for every node listed here; 323 leaves it as it was.
                Me.BLayoutControlItemKDatumu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 320, 3202
                Me.BLayoutControlItemVykaz.Text = "Výber Kontrolného výkazu"
                Me.BLayoutControlItemKDatumu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 321
                Me.BLayoutControlItemVykaz.Text = "Výber Súhrnného výkazu"
                Me.BLayoutControlItemKDatumu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 322, 324
                Me.BLayoutControlItemVykaz.Text = "Výber Oss výkazu"
                Me.BLayoutControlItemKDatumu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' For the Oss nodes the same row combo is relabelled, since it lists Kod values
                ' per vykaz row.
                Me.BLayoutControlItemRiadkyPrehladu.Text = "Štát "
            Case 323
        End Select
        ' With no criteria, the lookup lists every vykaz of the bound type.
        Dim filterCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim pZdrojDat As Fw.Data.XPServerCollectionSourceSun = Nothing
        Select Case Me.oTlacakTree.ParentIndex
            Case 319, 325, 3192
                pZdrojDat = New Fw.Data.XPServerCollectionSourceSun(Me.Uow, GetType(ObneDor.EcoSun.Data.tDphVykaz), filterCriteria, False)
                Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoVykaz, "Popis", pZdrojDat, String.Empty, New String() {"Popis", "Rok", "DanovaPovinnost"})

                ' With no calling panel, the lookup keeps its previous value and the user must
                ' pick a vykaz.
                If Me.oTlacakParametreSelneRix.Panel IsNot Nothing Then
                    Dim lVykaz As ObneDor.EcoSun.Data.tDphVykaz
                    ' The first selected row wins; when nothing is selected, the focused row is
                    ' used. The row is cast to the same type the lookup was just bound to.
                    If Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows.Count = 0 Then
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), ObneDor.EcoSun.Data.tDphVykaz)
                    Else
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows(0)), ObneDor.EcoSun.Data.tDphVykaz)
                    End If
                    ' A new EditValue raises EditValueChanged, which refills the row combo for
                    ' this vykaz.
                    Me.BGridLookUpEditXnoVykaz.EditValue = lVykaz
                End If
            Case 320, 3202
                pZdrojDat = New Fw.Data.XPServerCollectionSourceSun(Me.Uow, GetType(ObneDor.EcoSun.Data.tKontrolnyVykaz), filterCriteria, False)
                Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoVykaz, "Popis", pZdrojDat, String.Empty, New String() {"Popis", "Rok"})

                If Me.oTlacakParametreSelneRix.Panel IsNot Nothing Then
                    Dim lVykaz As ObneDor.EcoSun.Data.tKontrolnyVykaz
                    If Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows.Count = 0 Then
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), ObneDor.EcoSun.Data.tKontrolnyVykaz)
                    Else
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows(0)), ObneDor.EcoSun.Data.tKontrolnyVykaz)
                    End If
                    Me.BGridLookUpEditXnoVykaz.EditValue = lVykaz
                End If
            Case 321
                pZdrojDat = New Fw.Data.XPServerCollectionSourceSun(Me.Uow, GetType(ObneDor.EcoSun.Data.tSuhrnnyVykaz), filterCriteria, False)
                Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoVykaz, "Popis", pZdrojDat, String.Empty, New String() {"Popis", "Rok"})

                If Me.oTlacakParametreSelneRix.Panel IsNot Nothing Then
                    Dim lVykaz As ObneDor.EcoSun.Data.tSuhrnnyVykaz
                    If Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows.Count = 0 Then
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), ObneDor.EcoSun.Data.tSuhrnnyVykaz)
                    Else
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows(0)), ObneDor.EcoSun.Data.tSuhrnnyVykaz)
                    End If
                    Me.BGridLookUpEditXnoVykaz.EditValue = lVykaz
                End If
            Case 322, 324
                pZdrojDat = New Fw.Data.XPServerCollectionSourceSun(Me.Uow, GetType(ObneDor.EcoSun.Data.tOssVykaz), filterCriteria, False)
                Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoVykaz, "Popis", pZdrojDat, String.Empty, New String() {"Popis", "Rok"})

                If Me.oTlacakParametreSelneRix.Panel IsNot Nothing Then
                    Dim lVykaz As ObneDor.EcoSun.Data.tOssVykaz
                    If Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows.Count = 0 Then
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), ObneDor.EcoSun.Data.tOssVykaz)
                    Else
                        lVykaz = CType(Me.oTlacakParametreSelneRix.Panel.GridView.GetRow(Me.oTlacakParametreSelneRix.Panel.GridView.GetSelectedRows(0)), ObneDor.EcoSun.Data.tOssVykaz)
                    End If
                    Me.BGridLookUpEditXnoVykaz.EditValue = lVykaz
                End If
            Case 323

        End Select
        ' The DoplnUdaje and SumarDruhCislo checkboxes are shown only for 3192, which is where
        ' Tlac and ChcemPridatVlastne read SumarDruhCislo.
        If Me.oTlacakTree.ParentIndex = 3192 Then
            Me.BLayoutControlItemDoplnUdaje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BLayoutControlItemSumarDruhCislo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItemDoplnUdaje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItemSumarDruhCislo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' The Sadzby checkbox is shown only for the KV nodes, where it switches both the report
        ' layout and the sort order.
        If Me.oTlacakTree.ParentIndex = 320 Or Me.oTlacakTree.ParentIndex = 3202 Then
            Me.LayoutControlItemFajkaSadzby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LayoutControlItemFajkaSadzby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If
    End Sub
    ''' <summary>
    ''' Shows a blocking message and returns True when the vykaz still needs recalculation, so Tlac
    ''' can stop before printing.
    ''' </summary>
    Private Function JePotrebnyPrepocet(lPotrebnyPrepocet As Boolean) As Boolean
        If lPotrebnyPrepocet Then
            Fw.Win.Info.Zakaz("Výkaz je potrebné pred tlačou prepočítať.")
            JePotrebnyPrepocet = True
        Else
            JePotrebnyPrepocet = False
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the row combo whenever a vykaz is chosen. When the value is cleared, the old
    ''' entries stay. Each node fills the combo with distinct values from its own row type, but only
    ''' while the rows layout item is visible (Always).
    ''' </summary>
    Private Sub BGridLookUpEditXnoVykaz_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoVykaz.EditValueChanged
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoVykaz.EditValue) Then
            Dim queryDph As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tDphVykazRiadok) = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tDphVykazRiadok)(Me.Uow)
            Dim queryKV As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tKontrolnyVykazRiadok) = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tKontrolnyVykazRiadok)(Me.Uow)
            Dim querySV As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok) = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tSuhrnnyVykazRiadok)(Me.Uow)
            Dim queryOV As DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOssVykazRiadok) = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOssVykazRiadok)(Me.Uow)
            ' Clearing first keeps entries from the previous vykaz out of the lists that
            ' DajZoznamSkupin and DajZoznamRiadkov read.
            Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Clear()

            Select Case Me.oTlacakTree.ParentIndex
                Case 319, 3192
                    If Me.BLayoutControlItemRiadkyPrehladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        ' Grouping by definition and then taking Distinct on the group leaves one
                        ' entry per group used by this vykaz's rows.
                        Dim xQueryObjectSkupina = (From rp In queryDph
                                                   Where rp.Vykaz.Oid = CType(Me.BGridLookUpEditXnoVykaz.EditValue, ObneDor.EcoSun.Data.tDphVykaz).Oid
                                                   Group By rp.Definicia, rp.Definicia.Skupina Into rpg = Group
                                                   Select New With {Definicia.Skupina} Distinct).ToList()
                        ' The ordering is by enum value, not by description text. Žiadny and empty
                        ' groups are left out, and each group is added as its description so
                        ' DajZoznamSkupin can map it back.
                        For Each lItem In xQueryObjectSkupina.OrderBy(Function(x) x.Skupina)
                            If Fw.Data.DataSpolFun.MaHodnotu(lItem.Skupina) AndAlso lItem.Skupina <> ObneDor.EcoSun.Data.eSkupinaVykazuDPH.Žiadny Then
                                Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(Fw.Base.Retazce.GetEnumDescription(lItem.Skupina))
                            End If
                        Next
                        ' An empty entry is added when nothing qualified, so the combo is never
                        ' left with no items.
                        If Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Count = 0 Then Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(String.Empty)
                    End If
                Case 325
                    If Me.BLayoutControlItemRiadkyPrehladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        ' For 325 the entries are distinct definition Popis texts of the vykaz's
                        ' rows, sorted as text.
                        Dim xQueryRiadokDph = (From rp In queryDph
                                               Where rp.Vykaz.Oid = CType(Me.BGridLookUpEditXnoVykaz.EditValue, ObneDor.EcoSun.Data.tDphVykaz).Oid
                                               Group By rp.Definicia, rp.Definicia.Popis Into rpg = Group
                                               Select New With {Definicia.Popis} Distinct).ToList()
                        For Each lItem In xQueryRiadokDph.OrderBy(Function(x) x.Popis)
                            If Fw.Data.DataSpolFun.MaHodnotu(lItem.Popis) Then
                                Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(lItem.Popis)
                            End If
                        Next
                        If Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Count = 0 Then Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(String.Empty)
                    End If
                Case 320, 3202
                    If Me.BLayoutControlItemRiadkyPrehladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        ' For the KV nodes the entries are distinct definition Riadok values. They
                        ' are matched later against
                        ' vr.KontrolnyVykazDetail.Riadok.Definicia.Riadok in the KV calculation.
                        Dim xQueryRiadokKV = (From rp In queryKV
                                              Where rp.Vykaz.Oid = CType(Me.BGridLookUpEditXnoVykaz.EditValue, ObneDor.EcoSun.Data.tKontrolnyVykaz).Oid
                                              Group By rp.Definicia, rp.Definicia.Riadok Into rpg = Group
                                              Select New With {Definicia.Riadok} Distinct).ToList()
                        For Each lItem In xQueryRiadokKV.OrderBy(Function(x) x.Riadok)
                            If Fw.Data.DataSpolFun.MaHodnotu(lItem.Riadok) Then
                                Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(lItem.Riadok)
                            End If
                        Next
                        If Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Count = 0 Then Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(String.Empty)
                    End If
                Case 321
                    If Me.BLayoutControlItemRiadkyPrehladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        ' For 321 the entries are distinct Kod values.
                        ' VypocetPrehladuDokladovPreSuhrnnyVykaz filters on the same Kod.
                        Dim xQueryRiadokSV = (From rp In querySV
                                              Where rp.Vykaz.Oid = CType(Me.BGridLookUpEditXnoVykaz.EditValue, ObneDor.EcoSun.Data.tSuhrnnyVykaz).Oid
                                              Group By rp.Kod Into rpg = Group
                                              Select New With {Kod} Distinct).ToList()
                        For Each lItem In xQueryRiadokSV.OrderBy(Function(x) x.Kod)
                            If Fw.Data.DataSpolFun.MaHodnotu(lItem.Kod) Then
                                Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(lItem.Kod)
                            End If
                        Next
                        If Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Count = 0 Then Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(String.Empty)
                    End If
                Case 322, 324
                    If Me.BLayoutControlItemRiadkyPrehladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        ' For 322 and 324 the entries are distinct Kod values of the Oss rows, the
                        ' same field VypocetPrehladuDokladovPreOssVykaz filters on.
                        Dim xQueryRiadokOV = (From rp In queryOV
                                              Where rp.Vykaz.Oid = CType(Me.BGridLookUpEditXnoVykaz.EditValue, ObneDor.EcoSun.Data.tOssVykaz).Oid
                                              Group By rp.Kod Into rpg = Group
                                              Select New With {Kod} Distinct).ToList()
                        For Each lItem In xQueryRiadokOV.OrderBy(Function(x) x.Kod)
                            If Fw.Data.DataSpolFun.MaHodnotu(lItem.Kod) Then
                                Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(lItem.Kod)
                            End If
                        Next
                        If Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Count = 0 Then Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Items.Add(String.Empty)
                    End If
                Case 323
            End Select
        End If
    End Sub
End Class
End Namespace
