' Grid panel for workflow approval records (tWfs), built on the framework uPanelGrid. Toolbar
' handlers act on the focused or selected record: they start approval, check it against its
' definition, show its step diagram, open its source record, or copy it with its attachments into
' a new record that opens in an edit form. PoInit sets up the state icons and the state filter,
' and SetRowStyle colours approved and rejected rows. The nested VyberStavHelper lists every
' eWfsStav value and turns the ticked ones into an In filter on Stav. The copy and owner lookups
' use the panel's Uow, while starting approval commits through the record's own Uow.
Option Compare Text

Imports DevExpress
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports  System.Linq
Imports  DevExpress.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class uPanelGridWfs
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Created in PoInit rather than the constructor, so it stays Nothing until PoInit runs, and
    ''' also in design mode.
    ''' </summary>
    Public VyberStavu As VyberStavHelper

    ''' <summary>
    ''' Returns the focused row cast to tWfs; the open-source-record handler returns early when this
    ''' is Nothing.
    ''' </summary>
    Public ReadOnly Property Wfs As tWfs
        Get
            Return CType(FocusedObject, tWfs)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        ' The mass reaction update button is forced visible for every instance of this panel.
        Me.btnHromadnaAktualizaciaReakcii.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Does nothing when no row is focused; otherwise it shows the record's step diagram as a modal
    ''' dialog.
    ''' </summary>
    Private Sub BarButtonItemDiagram_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDiagram.ItemClick
        Dim lWfs As tWfs = CType(FocusedObject, tWfs)

        If lWfs IsNot Nothing Then
            Dim f As New FormWfsDiagram(Me.oAplikaciaWin)
            f.ZobrazWfsKrokov(lWfs)
            f.ShowDialog()
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' The designer skips this block, so it never touches application data or settings.
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' The same four image names are applied to both the Stav and PredbeznyStav columns, so
            ' both show the same state icons.
            AddImageComboPicturesInColumnEnum(NameOf(tWfs.Stav), GetType(eWfsStav), {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)
            AddImageComboPicturesInColumnEnum(NameOf(tWfs.PredbeznyStav), GetType(eWfsStav), {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)

            Me.VyberStavu = New VyberStavHelper(Me, Me.BarEditItemVyberStav)

            ' The import button is shown only when the RALRAREX setting is on.
            If oAplikaciaData.SpolocneAppData.RALRAREX = False Then
                Me.BarButtonItemImportDomus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End If
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        Dim rs As New Fw.Win.bStyleFormatConditionStatic

        rs = New Fw.Win.bStyleFormatConditionStatic
        rs.Appearance.Options.HighPriority = True
        ' Parse binds the enum value to the placeholder, and ToString turns it back into
        ' expression text with the value as a constant; HighPriority lets this row colour win over
        ' other appearances.
        rs.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", NameOf(tWfs.Stav)), eWfsStav.Schválené).ToString
        rs.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        rs.Appearance.BackColor = tWfs.Zelena
        rs.Appearance.Options.UseBackColor = True
        rs.ApplyToRow = True
        Me.AddFormatCondition(rs)

        rs = New Fw.Win.bStyleFormatConditionStatic
        rs.Appearance.Options.HighPriority = True
        ' Same rule as above, but rejected records get the red back colour.
        rs.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", NameOf(tWfs.Stav)), eWfsStav.Zamietnuté).ToString
        rs.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        rs.Appearance.BackColor = tWfs.Cervena
        rs.Appearance.Options.UseBackColor = True
        rs.ApplyToRow = True
        Me.AddFormatCondition(rs)


        Return


    End Sub

    Private Sub BarButtonItemZacatSchvalovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZacatSchvalovanie.ItemClick
        Dim lWfs As tWfs = CType(FocusedObject, tWfs)

        If lWfs IsNot Nothing Then
            ' Approval can start only on a record with no steps yet: both states are reset to
            ' Nezahájené, step 0 is generated and the record's own Uow is committed. A record that
            ' already has steps only gets a notice.
            If lWfs.Kroky.Count = 0 Then
                lWfs.Stav = eWfsStav.Nezahájené
                lWfs.StavOverenia = eWfsStavOverenia.Nezahájené

                lWfs.GenerujKrok(0, Nothing)
                lWfs.Uow.CommitChanges()
            Else
                Fw.Win.Info.Oznam(My.Resources.Pro_uPanelGridWfs_TentoProcesJeUzZacaty)
                Return
            End If
        End If
    End Sub

    Private Sub BarButtonItemSkontroluj_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkontroluj.ItemClick
        Dim lWfs As tWfs = CType(FocusedObject, tWfs)

        If lWfs IsNot Nothing Then
            ' The check needs a definition; KontrolaProcesov returns error text, and a null or
            ' empty result means the definition and process are consistent.
            If lWfs.Definicia Is Nothing Then
                Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridWfs_VyberteDefiniciu)
                Return
            Else
                Dim lChyba As String = lWfs.Definicia.KontrolaProcesov(lWfs)

                If Not String.IsNullOrEmpty(lChyba) Then
                    Fw.Win.Info.Vystraha(lChyba)
                Else
                    Fw.Win.Info.Oznam(My.Resources.Pro_uPanelGridWfs_OKSchvalovaciPredpisAProcesJeVPoriadku)
                End If
            End If
        End If
    End Sub


    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim lRow As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)

        GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Only grouping by Stav is restyled: the group value is drawn in OrangeRed and the summary
        ' in LightSteelBlue, which relies on the HTML group drawing switched on just above.
        If lRow.Column.FieldName = NameOf(tWfs.Stav) Then
            lRow.GroupText = "<color=OrangeRed>" & lRow.GroupValueText & "</color> "
            lRow.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportDomus.ItemClick
        Dim f As New OknoImportRALRAREX(oAplikaciaWin)
        f.ShowDialog()
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Opened modeless and given this panel, so the form can stay open while the grid is used.
        Dim f As New FormWfsCasovac(Me.oAplikaciaWin, Me)
        f.Show()
    End Sub

    Private Sub BarButtonItemOdoslaniePrehladuVyjazdov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslaniePrehladuVyjazdov.ItemClick
        Dim lOtazky() As String = {My.Resources.Pro_uPanelGridWfs_TatoVolbaOdosleEmailySPrehladomVyjazdovAjMimoKvartalneho, My.Resources.Pro_uPanelGridWfs_NaozajSiZelatePrehladOdoslat}

        ' Both resource texts are shown in one Yes/No prompt. On yes, everything is imported
        ' first, then the quarterly-report flag is reset, the report is sent, and the flag is
        ' reset again, all through the panel's Uow.
        If (Fw.Win.Info.Yn(lOtazky) = True) Then
            Dim lImportRALRAREX As New ImportRALRAREX(oAplikaciaData, False)

            lImportRALRAREX.ImportVsetkoDomus()

            MailingSchvalovanieRALRAREX.VynulujPriznakStvrtrocnyReport(oAplikaciaData, Me.Uow)
            MailingSchvalovanieRALRAREX.OdoslatStvrtrocnyReport(oAplikaciaData, Me.Uow)
            MailingSchvalovanieRALRAREX.VynulujPriznakStvrtrocnyReport(oAplikaciaData, Me.Uow)
        End If
    End Sub

    ''' <summary>
    ''' Exposes RefreshGrid to callers in the same assembly.
    ''' </summary>
    Friend Sub obnovpanel()
        Me.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Builds a new tWfs from an existing one. Dates are not copied: Datum is today and Splatnost
    ''' is today plus 30 days, so a copy made on 1 March is due on 31 March. Both states are set to
    ''' -1. OidZdroj, Tabulka (the full type name) and RokZdroja link the copy back to the original.
    ''' </summary>
    Private Sub VytvorNovyZExistujuceho(lExistujuciZaznam As tWfs)

        Dim lNovyZaznam As New tWfs(Me.Uow)

        lNovyZaznam.Popis = lExistujuciZaznam.Popis

        lNovyZaznam.Typ = lExistujuciZaznam.Typ
        lNovyZaznam.CisloDokladu = lExistujuciZaznam.CisloDokladu

        lNovyZaznam.Datum = Today
        lNovyZaznam.Suma = lExistujuciZaznam.Suma
        lNovyZaznam.Splatnost = Today.AddDays(30)
        lNovyZaznam.Stav = -1
        lNovyZaznam.StavOverenia = -1

        lNovyZaznam.OidZdroj = lExistujuciZaznam.Oid
        lNovyZaznam.Tabulka = lExistujuciZaznam.GetType().ToString()
        lNovyZaznam.RokZdroja = lExistujuciZaznam.oAplikaciaData.ROT.AppRok.Rok
        lNovyZaznam.Organizacia = lExistujuciZaznam.Organizacia

        lNovyZaznam.SchvalujeOrganizacia = lExistujuciZaznam.SchvalujeOrganizacia
        lNovyZaznam.Definicia = lExistujuciZaznam.Definicia

        Dim lNovaPriloha As New tPriloha(Me.Uow)

        ' Each old attachment is written to a temp file; ones that yield no file are skipped, and
        ' the rest become new attachments carrying the temp file's creation time.
        For Each lStaraPriloha As tPriloha In lExistujuciZaznam.Prilohy
            Dim lSubor As IO.FileInfo = Fw.Win.OtvorPrilohu.PrilohaTempSubor(oAplikaciaData, lStaraPriloha, "")

            If lSubor IsNot Nothing Then
                lNovaPriloha = New tPriloha(Me.Uow)

                Fw.Win.PridajPrilohu.NaplnPrilohuZoSuboru(lSubor.FullName, My.Resources.Pro_uPanelGridWfs_AutomatickySpracovanyScan, lSubor.CreationTime, False, lNovaPriloha, lSubor, oAplikaciaData, False, False)

                lNovyZaznam.Prilohy.Add(lNovaPriloha)
            End If
        Next

        ' The commit must come before the lookup below, because the object is re-read by Oid from
        ' the grid's data source session so the edit form works on that session's instance.
        Me.Uow.CommitChanges()

        Dim lObjekt As XPObjectObneDor = CType(CType(DataSource.session, DevExpress.Xpo.UnitOfWork).GetObjectByKey(lNovyZaznam.GetType(), lNovyZaznam.Oid), XPObjectObneDor)
        Dim lParam As Object() = Nothing
        Dim lPar As New Fw.Win.EditDetailParametre
        lPar.EditMod = Fw.Win.EditMod.EditMod_1_Edit
        lPar.TypLayout = TypLayout
        lPar.EditObject = lObjekt
        lPar.Commit = True
        lPar.AplikaciaWin = oAplikaciaWin
        lPar.PanelGrid = Me
        lPar.PomocnyObjekt = oPomocnyObjekt
        lParam = {lPar}

        ' Defaults the edit form type to EditWfs and stores it in EditForm, so later calls reuse
        ' it.
        If EditForm Is Nothing Then
            EditForm = GetType(EditWfs)
        End If
        Dim lEditForm As Fw.Win._frmEditDetail = Activator.CreateInstance(EditForm, lParam)
        lEditForm.Show()
    End Sub

    Private Sub BarButtonItemOpakovatSchvalovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOpakovatSchvalovanie.ItemClick
        Dim lVybrany As Integer() = Me.GridView.GetSelectedRows
        Dim lPokyn As tWfs

        ' With no selection the focused row is copied; otherwise the loop returns after its first
        ' pass, so each click creates exactly one copy.
        If lVybrany.Count = 0 Then
            lPokyn = CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tWfs)
            VytvorNovyZExistujuceho(lPokyn)
        End If

        For Each lRadok In lVybrany
            lPokyn = CType(Me.GridView.GetRow(lRadok), tWfs)
            VytvorNovyZExistujuceho(lPokyn)
            Return
        Next

    End Sub


    ''' <summary>
    ''' Finds the login user for the person holding the named approval post in the organisation set
    ''' as own in the global settings. It prefers the person's linked login user and falls back to
    ''' matching a user by first and last name. If any lookup fails, it returns Guid.Empty.
    ''' </summary>
    Private Function DajVlastnika(ByVal lPostNazov As String) As Guid
        Dim lVlastnik As tUzivatel = Nothing
        Dim lVlastnikOid As Guid

        Dim lVlastnaOrganizacia = Me.Uow.FindObjectByOid(Of tOrganizacia)(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid, False)

        If lVlastnaOrganizacia IsNot Nothing Then
            Dim lPostSchvalovania = Uow.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Post.Nazov = ?", lVlastnaOrganizacia, lPostNazov))

            If lPostSchvalovania IsNot Nothing AndAlso lPostSchvalovania.Osoba IsNot Nothing Then
                If lPostSchvalovania.Osoba.LoginUzivatel IsNot Nothing Then
                    lVlastnik = lPostSchvalovania.Osoba.LoginUzivatel
                Else
                    lVlastnik = Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", lPostSchvalovania.Osoba.Meno, lPostSchvalovania.Osoba.Priezvisko))
                End If

                If lVlastnik IsNot Nothing Then
                    lVlastnikOid = lVlastnik.Oid
                End If
            End If
        End If

        Return lVlastnikOid
    End Function

    Private Sub btnHromadnaAktualizaciaReakcii_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHromadnaAktualizaciaReakcii.ItemClick
        ' The wait cursor covers the mass reaction update, and the grid is refreshed afterwards so
        ' it shows the updated reactions.
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        DataSpolfunEcoSun.AktualizujWfsReakcie(oAplikaciaData)

        Me.Cursor = Windows.Forms.Cursors.Default
        Me.RefreshGrid()
    End Sub

    Private Sub BarButtonItemOtvoritSchvalovanyZaznam_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOtvoritSchvalovanyZaznam.ItemClick
        If Me.Wfs Is Nothing Then
            Return
        End If

        ' Zdroj is the record being approved; it is opened in its own edit window through the main
        ' form.
        If Me.Wfs.Zdroj IsNot Nothing Then
            Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.Wfs.Zdroj, , Me.Wfs.Zdroj.oAplikaciaData.odkazAplikaciaWin, , , , Nothing, "", , , , True)
        End If

    End Sub

    Public Class VyberStavHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper

        ''' <summary>
        ''' Set in the constructor to the resource text shown when no state is ticked.
        ''' </summary>
        Protected Overrides Property PrazdnyText As String

        Public Sub New(ByVal lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            Me.PrazdnyText = My.Resources.Pro_uPanelGridWfs_VsetkyZaznamy
        End Sub

        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            ' The keys come from the Tag values set in NaplnZoznam, so ticking two states gives
            ' Stav In with those two integers.
            Me.CriteriaVyber = New DevExpress.Data.Filtering.InOperator(NameOf(tWfs.Stav), Me.VybraneKluce)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim novyzaznam As XtraEditors.Controls.CheckedListBoxItem

            ' One item per eWfsStav value: the enum description is shown as the text, and the
            ' integer value goes in Tag for filtering.
            For Each v In GetType(eWfsStav).GetEnumValues
                Dim ltext = CType(v, eWfsStav).GetEnumDescription
                novyzaznam = New XtraEditors.Controls.CheckedListBoxItem
                novyzaznam.Value = ltext
                novyzaznam.Tag = CInt(v)
                Me.Zoznam.Add(novyzaznam)
            Next

        End Sub

    End Class

End Class
