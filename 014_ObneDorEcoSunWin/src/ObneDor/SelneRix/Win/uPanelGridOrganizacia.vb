' Adds organisation-specific actions to a generic grid panel, all working on GridView, the shared
' unit of work Uow and the application data cast to AplikaciaDataSelnerix. Filters on the Cinnosti
' column are rewritten into Contains matches, and the checked combo popup opens with checkItems
' ticked. Toolbar handlers send records for approval, show organisations on a map, mark duplicate
' ICO values or clear that mark, write selected rows to Salesforce, recompute regions and
' districts, and export selected records to XML. Row styling always adds a strike-through rule for
' invalid organisations before the base styling runs. Option Compare Text makes string comparisons
' in this file case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraLayout.Customization.Controls
Imports System.Net.Http.Headers
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win

Partial Public Class uPanelGridOrganizacia
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Zoznam do pohladu - nakupna skupina"


    ''' <summary>
    ''' Turns equality filters on Cinnosti into Contains function filters, so a filter [Cinnosti] =
    ''' 'X' becomes Contains([Cinnosti], 'X') and matches any row whose value includes X.
    ''' </summary>
    Private Sub GridView_ColumnFilterChanged(sender As Object, e As System.EventArgs)

        ' sender is used late-bound, so the Columns lookup is resolved at run time against
        ' whatever view raised the event.
        If sender.Columns("Cinnosti") Is Nothing Then Return

        ' konverzia na binary operátora
        Dim binary As DevExpress.Data.Filtering.BinaryOperator = TryCast(GridView.Columns("Cinnosti").FilterInfo.FilterCriteria, DevExpress.Data.Filtering.BinaryOperator)
        ' hodnota je binary operátor
        If Not Object.ReferenceEquals(binary, Nothing) Then
            ' konverzia na funkciu
            GridView.Columns("Cinnosti").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.Contains, binary.LeftOperand, binary.RightOperand))
        End If

        ' After a single-value rewrite the criteria is a FunctionOperator, so this cast gives
        ' Nothing and only filters built as an And/Or group of several values reach this branch.
        Dim go As DevExpress.Data.Filtering.GroupOperator = TryCast(GridView.Columns("Cinnosti").FilterInfo.FilterCriteria, DevExpress.Data.Filtering.GroupOperator)
        If Not Object.ReferenceEquals(go, Nothing) Then
            Dim listFunkcii As List(Of DevExpress.Data.Filtering.CriteriaOperator) = New List(Of DevExpress.Data.Filtering.CriteriaOperator)
            ' prebehnutie zoznamu operandov
            For Each o As DevExpress.Data.Filtering.CriteriaOperator In go.Operands
                ' konverzia na binary operátora
                Dim bin As DevExpress.Data.Filtering.BinaryOperator = TryCast(o, DevExpress.Data.Filtering.BinaryOperator)
                ' hodnota je binary operátor
                If Not Object.ReferenceEquals(bin, Nothing) Then
                    ' Only binary operands are carried into the new group, each converted to
                    ' Contains, and other operand kinds are left out of the rebuilt filter.
                    listFunkcii.Add(New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.Contains, bin.LeftOperand, bin.RightOperand))
                End If
            Next

            ' If no operand was binary, the original group filter stays in place.
            If listFunkcii.Count > 0 Then
                ' The group keeps its original operator type, so an Or of two values stays an Or
                ' of two Contains tests.
                Dim grOper As DevExpress.Data.Filtering.GroupOperator = New DevExpress.Data.Filtering.GroupOperator(go.OperatorType, listFunkcii.ToArray)
                GridView.Columns("Cinnosti").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(grOper)
            End If

        End If

    End Sub

    ''' <summary>
    ''' When the checked combo opens, it finds the popup container and takes its first child as the
    ''' list box, returning quietly if either is absent, then ticks each entry of checkItems. Items
    ''' are only ticked here, never cleared.
    ''' </summary>
    Private Sub RepositoryCheckedComboBox_Popup(sender As Object, e As System.EventArgs) Handles RepositoryCheckedComboBox.Popup

        Dim popupControl = TryCast(sender, DevExpress.Utils.Win.IPopupControl)
        Dim multiSelectPopupContainer = popupControl.PopupWindow.Controls.OfType(Of DevExpress.XtraEditors.PopupContainerControl)().FirstOrDefault()
        If multiSelectPopupContainer Is Nothing Then Return

        Dim checkedListBox = TryCast(multiSelectPopupContainer.Controls(0), DevExpress.XtraEditors.CheckedListBoxControl)
        If checkedListBox Is Nothing Then Return
        ' oznacime polozky v checklistboxe
        For Each item In checkItems
            checkedListBox.SetItemCheckState(item, CheckState.Checked)
        Next

    End Sub

#End Region


#Region "Schvalenie uzivatelom"

    Private Sub BarButtonItemSchvalit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSchvalit.ItemClick

        ' Sends this panel to the approval workflow with fixed arguments.
        WfsHelper.PoslatNaSchvalenie(Me, 8101, Nothing, True, Nothing, Nothing)

    End Sub

#End Region


#Region "Zobrazit na mape"

    ''' <summary>
    ''' Both branches build the same list and differ only in the map form: MapaOSM when MapyOSMConst
    ''' is set, otherwise MapaAzure. Organisations are chosen when OznacVx contains the current
    ''' user's Id followed by a semicolon, so for Id 42 the text "42;" must appear.
    ''' </summary>
    Private Sub BarButtonItemMapaZobrazit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMapaZobrazit.ItemClick

        If EcoSun.Data.Konstanty.MapyOSMConst Then
            ' GetRow returns Nothing when no row is focused, which is why the fallback below
            ' checks for it before adding.
            Dim organSelected As tOrganizacia = GridView.GetRow(GridView.FocusedRowHandle)
            Dim organizacie As List(Of tOrganizacia) = (From org As tOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                                                        Where org.OznacVx.Contains(String.Format("{0};", CType(Me.oAplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Id))
                                                        Select org).ToList
            ' ak nemame ziadnu organizaciu tak pridame jednu
            If organSelected IsNot Nothing And organizacie.Count = 0 Then organizacie.Add(organSelected)
            ' ak stale nemame organizaciu na zobrazenie tak koncime
            If organizacie.Count = 0 Then Return
            Dim frm As New MapaOSM(Me.AWE, Me.FindForm)
            frm.OrganizacieZobrazit(organizacie)
        Else
            Dim organSelected As tOrganizacia = GridView.GetRow(GridView.FocusedRowHandle)
            Dim organizacie As List(Of tOrganizacia) = (From org As tOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                                                        Where org.OznacVx.Contains(String.Format("{0};", CType(Me.oAplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Id))
                                                        Select org).ToList
            ' ak nemame ziadnu organizaciu tak pridame jednu
            If organSelected IsNot Nothing And organizacie.Count = 0 Then organizacie.Add(organSelected)
            ' ak stale nemame organizaciu na zobrazenie tak koncime
            If organizacie.Count = 0 Then Return
            Dim frm As New MapaAzure(Me.AWE, Me.FindForm)
            frm.OrganizacieZobrazit(organizacie)
        End If
    End Sub

    Private Sub BarButtonItemMapaZodpovednyMatSkup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMapaZodpovednyMatSkup.ItemClick
        ' The form opens non-modally with Show, so the grid stays usable while the map is shown.
        Dim frm As New MapaBingOrganizacieMatSkup(Me.AWE, Me.FindForm)
        frm.Show()

    End Sub

#End Region


#Region "Obarvit neplatne"

    ''' <summary>
    ''' The invalid-row rule is added before the base styling runs, so the row with the marker is
    ''' redrawn; the rule is added only once.
    ''' </summary>
    Public Overrides Sub SetRowStyle()

        ' aby sa prekreslil riadok v ktorom je oznacenie prilohy
        ZvyraznitNeplatneOrganizacie()
        MyBase.SetRowStyle()

    End Sub

    ''' <summary>
    ''' Adds one expression-based format condition that strikes out whole rows whose Neplatny flag
    ''' is True, and does nothing if an identical expression is already registered.
    ''' </summary>
    Public Sub ZvyraznitNeplatneOrganizacie()

        ' Builds the expression "[Neplatny]=True", which is also the key used by the duplicate
        ' check.
        Dim condition As String = String.Format(String.Format("[{0}]=True", NameOf(tOrganizacia.Neplatny)))
        ' definicia podmienka sa uz nachadza v kolekcii
        If UzJeConditionExpresion(condition) = True Then Return
        Dim fc As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        fc.Expression = condition
        ' jednotlive stlpce sa nahradia mojim stylom
        fc.ApplyToRow = True
        ' nastavenie vzhladu 
        fc.Appearance.FontStyleDelta = System.Drawing.FontStyle.Strikeout
        ' UseFont has to be set, or the Strikeout font delta is not applied to the row.
        fc.Appearance.Options.UseFont = True
        fc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        GridView.FormatConditions.Add(fc)


    End Sub

#End Region


#Region "Servisné úlohy"

    ''' <summary>
    ''' Runs the duplicate-ICO service task for all organisations.
    ''' </summary>
    Private Sub BarButtonItemSERVIS_DuplicityICO_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_DuplicityICO.ItemClick
        SERVIS_DuplicityICO()
    End Sub

    ''' <summary>
    ''' Runs the service task that clears the service-message column.
    ''' </summary>
    Private Sub BarButtonItemSERVIS_VymazatOznacenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_VymazatOznacenie.ItemClick
        SERVIS_VymazatOznacenie()
    End Sub


    ''' <summary>
    ''' Groups organisations with a non-empty ICO and keeps only the groups with more than one
    ''' record. Each record in those groups gets the duplicate message in ServisnaSprava. Example:
    ''' three records with ICO 123 and one with 456 mark three records and report a count of 3.
    ''' </summary>
    Private Sub SERVIS_DuplicityICO()
        ' Nastavenie ServisnaSprava na Duplicitné IČO pre záznamy vo výbere
        Dim vyber As IQueryable(Of tOrganizacia) = From org As tOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                                                   Where Not String.IsNullOrEmpty(org.ICO)
        Dim filtered = From org As tOrganizacia In vyber
                               Group org By org.ICO Into skupina = Group
                               Where skupina.Count > 1
                               Select New With {.Ico = ICO}

        Dim orgs As List(Of tOrganizacia)
        Dim ServisSpravaCount As Integer

        ' Each duplicated ICO starts its own query on Uow to load the matching records for
        ' marking.
        For Each ico In filtered
            orgs = (From org As tOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                    Where org.ICO = ico.Ico).ToList
            ServisSpravaCount = ServisSpravaCount + orgs.Count
            For Each org As tOrganizacia In orgs
                org.ServisnaSprava = My.Resources.Pro_uPanelGridOrganizacia_DuplicitaICO
            Next
        Next
        ' Changes are committed and the grid is refreshed only when at least one record was
        ' marked; otherwise only the no-duplicates message is shown.
        If ServisSpravaCount > 0 Then
            Uow.CommitChanges()
            Me.RefreshGrid()
            Info.Oznam(String.Format(My.Resources.Pro_uPanelGridOrganizacia_VTOrganizaciaBoloOznacenych0ZaznamovSDuplicitnymICO, ServisSpravaCount),
                      String.Format(My.Resources.Pro_uPanelGridOrganizacia_Stlpec0DuplicitaICO, NameOf(tOrganizacia.ServisnaSprava)))
        Else
            Info.Oznam(My.Resources.Pro_uPanelGridOrganizacia_VTOrganizaciaNeboliNajdeneZiadneDuplicityICO)
        End If

    End Sub

    Private Sub SERVIS_VymazatOznacenie()
        ' vymazanie stlpca servis oznacenie pre trieda
        Dim copMsg As String = String.Empty
        ' Grid refresh and the message in copMsg follow only a True result; on False nothing is
        ' shown.
        If DataSpolfunSelneRix.VymazatStlpecServisnaSprava(ADE, GetType(tOrganizacia), copMsg) = True Then
            Me.RefreshGrid()
            Info.Oznam(copMsg)
        End If
    End Sub

#End Region

#Region "Zapis organizacie do Salesforce"


    ''' <summary>
    ''' Asks for confirmation with the count of selected rows, then writes each record to Salesforce
    ''' through one ValretorSF instance built from the application data.
    ''' </summary>
    Private Sub BarButtonItemZapisDoSF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZapisDoSF.ItemClick

        Dim vFocRows As Integer() = GridView.GetSelectedRows
        Dim zaznam As tOrganizacia

        ' The progress window is closed after this block even when the user declines.
        If Info.Yn(String.Format(My.Resources.Pro_uPanelGridOrganizacia_ZapisatOznaceneOrganizacie0DoSalesforce, vFocRows.Count)) = True Then

            SpolFun.WaitForStartApp(True, My.Resources.Pro_uPanelGridOrganizacia_PrebiehaInicializaciaSalesforce, "ČP", Nothing, Nothing, False)
            ' SalesForce 
            Dim oSales As New ValretorSF(CType(Me.oAplikaciaData, AplikaciaDataSelnerix))
            ' prebehnutie zaznamov vo vybere
            For idx As Integer = 0 To vFocRows.Count - 1

                ' With exactly one selected row, the focused row is written instead of the
                ' selected one.
                If vFocRows.Count = 1 Then
                    ' focusovany riadok
                    zaznam = CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tOrganizacia)

                Else
                    ' vyber riadkov
                    zaznam = CType(Me.GridView.GetRow(Me.GridView.GetSelectedRows(idx)), tOrganizacia)

                End If

                ' The progress text is reset before each record is written.
                SpolFun.WaitForStartApp(True, My.Resources.Pro_uPanelGridOrganizacia_PrebiehaZapisDoSalesforce, "ČP", Nothing, Nothing, False)
                SpolFunES.ZapisOrganizaciuDoSF(zaznam, oSales)

            Next

        End If
        ' ukoncenie progressu
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

    End Sub

#End Region

#Region "Aktualizacia krajov a okresov"

    ''' <summary>
    ''' Recomputes regions and districts, then refreshes the grid so the new values appear.
    ''' </summary>
    Private Sub BarButtonItemAktKrajOkres_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktKrajOkres.ItemClick

        AktualizaciaKrajOkres(Me.oAplikaciaData)
        Me.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Shared so it can run without a panel instance. The progress handler is attached only for the
    ''' duration of the recalculation, forwarding Priebeh events to the application progress
    ''' display.
    ''' </summary>
    Public Shared Sub AktualizaciaKrajOkres(oAplikaciaData As AplikaciaDataSelnerix)
        ' aktualizacia krajov a okresov pre adresy organizacie
        Dim spolfun As New PrepoctyOasis(oAplikaciaData)
        AddHandler spolfun.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        spolfun.AktualizaciaAdriesKrajOkres()
        RemoveHandler spolfun.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

#End Region

#Region "XML odbera"

    Private Sub BarButtonItemGenerovatXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatXML.ItemClick

        ' A Nothing result from the selection prompt ends the handler before any file dialog
        ' opens.
        Dim XpColOrganizacia As XPCollectionSun = MyBase.DajOznacene(My.Resources.Pro_uPanelGridOrganizacia_ExportOrganizaciiDoXMLSuboru, My.Resources.Pro_uPanelGridOrganizacia_Exportovat, Nothing, False, False, False, False, Nothing)
        If XpColOrganizacia Is Nothing Then Return

        ' Offers odber.xml as the default name, and RestoreDirectory puts the working directory
        ' back after the dialog closes.
        Dim SaveDlg As New SaveFileDialog With {.FileName = "odber.xml",
                .Filter = My.Resources.Pro_uPanelGridOrganizacia_SuboryXMLXmlVsetkySubory,
                .RestoreDirectory = True}

        If SaveDlg.ShowDialog = DialogResult.OK Then

            Dim exportOs As New OrganizacieXML(ADE, SaveDlg.FileName, Nothing)

            ' A False result from Spustit means the file was not produced, and the warning names
            ' the chosen path.
            If exportOs.Spustit(XpColOrganizacia) = False Then
                Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Subor0NebolVygenerovany, SaveDlg.FileName))
            End If

        End If

        ' The dialog is disposed on both the OK and the cancel path.
        SaveDlg.Dispose()

    End Sub
#End Region

End Class

End Namespace
