' Sets up a recapitulation print dialog whose fields depend on the selected report node, then
' builds the data and picks a report layout to print. On load, InitValues fills the pickers from
' nastavenieTlace and calls NastavVisibility. The load handler then shows or hides layout items by
' the node's Index or ParentIndex and by report-kind checks, and fills the document-type picker.
' Tlac blocks the margin report unless the company flag and user permission allow it, builds
' MainCollection, and maps ParentIndex to a report name. ChcemPridatVlastne uses nearly the same
' mapping for custom layouts.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits TlacakEcoSun


    ''' <summary>
    ''' Queries tDokladTyp through the form's Uow, keeping types whose movement Tpoh is 100 or 150,
    ''' ordered by Kod. Each item's value is the Oid and its caption is "Kod Nazov", so Kod "A" and
    ''' Nazov "B" give "A B".
    ''' </summary>
    Public Function DajTypyDokladovPEPI() As CheckedListBoxItem()
        Return (
            From dokladTyp As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow)
            Where dokladTyp.TypPohybu.Tpoh = 100 OrElse dokladTyp.TypPohybu.Tpoh = 150
            Order By dokladTyp.Kod
            Select New CheckedListBoxItem(dokladTyp.Oid, String.Format("{0} {1}", dokladTyp.Kod, dokladTyp.Nazov))).ToArray()
    End Function

    Private Function DajVybraneTypyDokladov() As List(Of Object)
        Return GetCheckedItems(BCheckedComboBoxEditTypDokladu)
    End Function

    Private Sub TlacakRekapitulacia_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        ' In the designer this returns early, because InitValues reads runtime objects such as
        ' nastavenieTlace and panel.
        If DesignMode Then Return
        InitValues()

        Dim jeReportMarza = JeReportMarzaPoTovarovychSkupinach()
        If jeReportMarza Then
            NastavVyberZostavyMarza()
            LayoutControlItemDruhTovaru.SetVisibility(False)
        End If

        ' Only one of the two card-type inputs stays usable. If InitValues loaded any card types,
        ' the radio group is disabled; otherwise the checked combo is disabled.
        If BCheckedComboBoxEditTyp.Properties.Items.Count > 0 Then
            BRadioGroupTyp.Enabled = False
        Else
            BCheckedComboBoxEditTyp.Enabled = False
        End If

        ' The grouping option is kept only for node Index 181 or for the margin report.
        If oTlacakTree.Index <> 181 AndAlso Not jeReportMarza Then
            BLayoutControlItemGroupData.SetVisibility(False)
        End If

        If oTlacakTree.Index <> 187 Then
            BLayoutControlItemNenuloveKarty.SetVisibility(False)
        End If

        Dim jeReportVydajSkladovychKarietNaUctovania = JeReportVydajPoSkladovychKartach()

        Dim itemList As DevExpress.XtraLayout.LayoutControlItem() = {
            LayCtrlTypDokladu,
            BLayoutControlItemMedzisuctyPoHS
        }
        ' Shows the document-type and HS-subtotal items only for the issue-by-cards report.
        ExtensionsControl.SetVisibility(itemList, jeReportVydajSkladovychKarietNaUctovania)

        itemList = {
            LayCtrlTypDokladu
        }
        ' By De Morgan the expression is true when any of the four issue or receipt checks holds.
        ' This call overrides the visibility that the previous call set for LayCtrlTypDokladu.
        ExtensionsControl.SetVisibility(itemList, Not (Not jeReportVydajSkladovychKarietNaUctovania AndAlso Not JeReportVydajPoDokladoch() AndAlso Not JeReportPrijemPoSkladovychKartach()) OrElse JeReportPrijemPoDokladoch())
        itemList = {
            BLayoutControlItemSumarizovatPoTypoch
        }
        ExtensionsControl.SetVisibility(itemList, Not (Not jeReportVydajSkladovychKarietNaUctovania AndAlso Not JeReportVydajPoDokladoch() AndAlso Not JeReportPrijemPoSkladovychKartach()) OrElse JeReportPrijemPoDokladoch())

        ' Each matching branch appends its own set of document types to the same picker.
        If jeReportVydajSkladovychKarietNaUctovania OrElse JeReportVydajPoDokladoch() Then
            BCheckedComboBoxEditTypDokladu.Properties.Items.AddRange(DajTypyDokladovVEVI())
        End If

        If JeReportPrijemPoSkladovychKartach() OrElse JeReportPrijemPoDokladoch() Then
            BCheckedComboBoxEditTypDokladu.Properties.Items.AddRange(DajTypyDokladovPEPI())
        End If
    End Sub

    Private Sub InitValues()
        ' With no settings nothing is loaded. The card-type combo then stays empty, so the load
        ' handler disables it.
        If nastavenieTlace Is Nothing Then Return
        BCheckedComboBoxEditTyp.Properties.Items.AddRange(nastavenieTlace.GetListOfTypyKariet())
        BCheckedComboBoxEditSklad.Properties.Items.AddRange(nastavenieTlace.GetListOfSklad())
        ' The empty-HS entry is added first and uses prazdneHStext as its description, tag and
        ' value.
        prazdneHS = New CheckedListBoxItem With {.CheckState = CheckState.Unchecked, .Enabled = True, .Description = prazdneHStext, .Tag = prazdneHStext, .Value = prazdneHStext}
        BCheckedComboBoxEditHS.Properties.Items.Add(prazdneHS)
        BCheckedComboBoxEditHS.Properties.Items.AddRange(nastavenieTlace.GetListOfHS())
        For Each itm As String In nastavenieTlace.DajZoznamTovarSkupin()
            If itm Is Nothing Then Continue For
            BCheckedComboBoxEditTS.Properties.Items.Add(itm)
            ' If any group name contains a comma, the separator becomes a semicolon, so that name
            ' is not split into two checked values.
            If itm.Contains(",") Then
                BCheckedComboBoxEditTS.Properties.SeparatorChar = ";"c
            End If
        Next
        BComboBoxEditObdobie.Properties.Items.AddRange(nastavenieTlace.GetListOfObdobie())

        NastavLookUpZoradenia(BLookUpZoradenieDLFA, nastavenieTlace.VratSposobTriedenia(oTlacakTree.Index))
        NastavVisibility()

        Dim v As Boolean
        ' The sort lookup is shown only for parent nodes 183, 185 and 187.
        Select Case oTlacakTree.ParentIndex
            Case 183, 185, 187
                v = True
            Case Else
                v = False
        End Select
        BLayoutControlZoradenieDLFA.SetVisibility(v)

        ' Sets defaults so later reads of SelectedIndex never see -1: the first type option, and
        ' the third data option (index 2).
        If Me.BRadioGroupTyp.SelectedIndex = -1 Then
            Me.BRadioGroupTyp.SelectedIndex = 0
        End If

        If Me.BRadioGroupData.SelectedIndex = -1 Then
            Me.BRadioGroupData.SelectedIndex = 2
        End If
    End Sub

    Private Sub NastavVisibility()
        ' AndAlso binds tighter than OrElse, so v is true for ParentIndex 182 to 185 or 188.
        Dim v = oTlacakTree.ParentIndex >= 182 AndAlso oTlacakTree.ParentIndex <= 185 OrElse oTlacakTree.ParentIndex = 188
        BLayoutControlItemDatumy.ContentVisible = v

        ' The two conditions together cover ParentIndex 182 to 185.
        LayHS.ContentVisible = oTlacakTree.ParentIndex >= 182 AndAlso oTlacakTree.ParentIndex <= 184 OrElse oTlacakTree.ParentIndex = 185

        ' When dates are shown and checked, the report uses the date range, so the period is
        ' cleared and locked. Otherwise the period is copied from the panel's period item, which
        ' requires panel to be a uPanelGridRekapitulacia.
        If v AndAlso BCheckEditDatumy.Checked Then
            Zaobdobie = True
            Me.BComboBoxEditObdobie.EditValue = Nothing
            BComboBoxEditObdobie.Enabled = False
        Else
            Zaobdobie = False
            Me.BComboBoxEditObdobie.EditValue = CType(panel, uPanelGridRekapitulacia).BarEditItemObd.EditValue
            BComboBoxEditObdobie.Enabled = True
        End If
        ' The From and To fields follow Zaobdobie, so they appear only in date-range mode.
        BLayoutControlItemOd.ContentVisible = Zaobdobie
        BLayoutControlItemDo.ContentVisible = Zaobdobie
    End Sub

    Private Function DajTypZoskupenieDokladov() As eZoskupenieDokladov
        ' Depends on InitValues having set a valid SelectedIndex; -1 would fail when indexing
        ' Items.
        Dim item = Me.BRadioGroupData.Properties.Items(Me.BRadioGroupData.SelectedIndex)
        Return CType(item.Value, eZoskupenieDokladov)
    End Function

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        ' The margin report needs the AZ company flag and a VidietMarzu permission of Povoleny.
        ' Without both, a message is shown and False is returned before any data is built.
        If JeReportMarzaPoTovarovychSkupinach() AndAlso (Not oAplikaciaWin.AplikaciaDataEcoSun.SpolocneAppData.AZ OrElse oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") <> ePristup.Povoleny) Then
            Info.Zakaz("Táto tlačová zostava je dostupná iba pre spoločnosť Vzorová firma a používateľov s oprávnením vidieť maržu a nákupné ceny.")
            Return False
        End If

        Cursor.Current = Cursors.WaitCursor
        MainCollection = PripravKolekciuNaTlac(odkial)
        Cursor.Current = Cursors.Default
        Dim parObj As New MyReportParObjEcoSun With {.RozlozenieReportu = oTlacakTree.NazovRepxVlastne}
        ' A per-warehouse total is shown except for the margin report and when documents are
        ' grouped by warehouse.
        parObj.ZobrazCelkomZaSklad = Not JeReportMarzaPoTovarovychSkupinach() AndAlso DajTypZoskupenieDokladov() <> eZoskupenieDokladov.PoSkladoch
        TypCollection = GetType(tRekapitulaciaHeader)

        ' The report is prepared only if the base Tlac and PripravMainKolekciu both succeed. Once
        ' past the permission gate, the method returns True either way.
        If MyBase.Tlac(odkial, lcotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 181
                        PripravReport("RPT_FENREVEL_Rekapitulacia", oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 182
                        PripravReport(DajReportMenoPreRekapVydajTovar(), oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 183
                        PripravReport("RPT_FENREVEL_RekapVydajDoklad", oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 184
                        PripravReport("RPT_FENREVEL_RekapPrijemTovar", oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 185
                        ' Node 185 uses the Aloss layout when that company flag is set.
                        PripravReport(If(oAplikaciaWin.AplikaciaDataEcoSun.SpolocneAppData.Aloss, "RPT_FENREVEL_RekapPrijemDoklad_Aloss", "RPT_FENREVEL_RekapPrijemDoklad"), oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 186
                        PripravReport("RPT_FENREVEL_RekapitulaciaPoKartach", oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 187
                        PripravReport("RPT_FENREVEL_RekapitulaciaPoKartachON", oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                    Case 188
                        PripravReport(DajReportMenoPreMarzuPoTovarovychSkupinach(), oTlacakTree.NodeNazov, Nothing, Nothing, parObj, Nothing, False)
                End Select
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Acts only on custom-state nodes. It uses the same names as Tlac, except that 185 always uses
    ''' the plain layout.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> eTypStav.Vlastny Then Return
        Select Case oTlacakTree.ParentIndex
            Case 181
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_Rekapitulacia")
            Case 182
                MyBase.PridajVlastne(oTlacakTree, DajReportMenoPreRekapVydajTovar())
            Case 183
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_RekapVydajDoklad")
            Case 184
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_RekapPrijemTovar")
            Case 185
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_RekapPrijemDoklad")
            Case 186
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_RekapitulaciaPoKartach")
            Case 187
                MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_RekapitulaciaPoKartachON")
            Case 188
                MyBase.PridajVlastne(oTlacakTree, DajReportMenoPreMarzuPoTovarovychSkupinach())
        End Select
    End Sub

    ''' <summary>
    ''' Binds a DataTable expected to have Id and Zotriedenie columns. Id 0 is preselected only when
    ''' the table is not Nothing.
    ''' </summary>
    Private Sub NastavLookUpZoradenia(ByVal lookUpEdit As bLookUpEdit, ByVal data As DataTable)
        lookUpEdit.VypniTriBodkyTlacitka = True
        lookUpEdit.Properties.DataSource = data
        lookUpEdit.Properties.ValueMember = "Id"
        lookUpEdit.Properties.DisplayMember = "Zotriedenie"
        If data Is Nothing Then Return
        lookUpEdit.EditValue = 0
    End Sub


End Class


End Namespace
