' Edits each person's training-type records (tDruhSkoleniaOsoba) inline in a grid, using search
' lookups for the training type and the organization, date editors for the last and next training,
' and a check box for the expiry-mail flag. PredInit adds the two lookup columns, binds and
' registers their repositories, and CustomRowCellEdit then assigns an editor to each cell. Each
' editor's EditValueChanged handler closes the pending binding edit and writes the value onto the
' focused row's object, and HiddenEditor commits the unit of work. The next training date is the
' last date plus the matching definition's Interval in months, computed per row on edit and for
' all rows by the Aktualizovat button.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data

Partial Public Class uPanelGridDruhSkoleniaOsoba
    Inherits Fw.Win.uPanelGrid


#Region "Repositiory dat do gridu"
    ''' <summary>
    ''' Search lookups for the training type and the organization columns, bound to data in
    ''' AddRepository and registered with the grid control in PredInit.
    ''' </summary>
    Public WithEvents repositoryLookUpEditDruhSkolenia As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1 = New Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Public WithEvents repositoryLookUpEditOrganizacia As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1 = New Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    ''' <summary>
    ''' These date and check editors are not registered in PredInit; they reach cells only through
    ''' CustomRowCellEdit.
    ''' </summary>
    Public WithEvents repositoryDateEditPoslSkol As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Public WithEvents repositoryDateEditNaslSkol As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Public WithEvents repositoryCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
#End Region

    ''' <summary>
    ''' Only designer initialization happens here; the grid columns and editors are configured in
    ''' PredInit, which needs Uow.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()
        ' Sem pridajte všetok kód pre inicializáciu po volaní InitializeComponent().

        If Not Systemove.IsDesignMode Then

        End If


    End Sub

    ''' <summary>
    ''' Runs two passes. The first recalculates DatumNasledujucehoSkolenia for every record that has
    ''' a last training date. The second runs tSkolenieOpakovane.NahradSkolenia for each repeated
    ''' training whose trained person has a certificate. Each pass shows its own splash progress.
    ''' </summary>
    Private Sub BarButtonItemAktualizovat_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualizovat.ItemClick
        Dim kolekcia As New XPCollectionSun(Of tDruhSkoleniaOsoba)
        Dim datum As DateTime
        Dim interval As Integer
        Dim defSkoleniaDruh As tCisDefSkoleniaDruh
        Dim definiciaSkolenia As tCisDefiniciaSkolenia
        Dim druhSkolenia As tDruhSkolenia
        Dim poradie As Integer = 0
        ' The criteria drop null dates, and the MinValue check inside the loop skips the empty
        ' date as well.
        kolekcia = New XPCollectionSun(Of tDruhSkoleniaOsoba)(Uow, CriteriaOperator.Parse("DatumPoslednehoSkolenia IS NOT NULL"))
        Dim opakovaneSkolenia As XPCollectionSun(Of tSkolenieOpakovane)
        Dim osobaSkolena As tOsoba
        Dim najdene As Object
        Dim osvedcenieOsoba As tOsvedcenieOsoba
        Dim popis As String
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba

        ' With no eligible record, nothing runs: a warning is shown and the second pass is skipped
        ' too.
        If kolekcia.Count = 0 Then
            Info.Vystraha("Neexistuje žiadny záznam, ktorý by sa mohol aktualizovať !")
        Else
            Uow.AplikaciaData.odkazAplikaciaWin.SplashInit(kolekcia.Count, "Aktualizácia stĺpca 'DatumNasledujucehoSkolenia' vo všetkých záznamoch", "Aktualizácia", String.Empty)
            For Each druhSkoleniaOsoba In kolekcia
                If druhSkoleniaOsoba.DatumPoslednehoSkolenia <> DateTime.MinValue Then
                    ' poradie counts only records with a real last date, so the progress position
                    ' can stay below kolekcia.Count.
                    poradie += 1
                    datum = druhSkoleniaOsoba.DatumPoslednehoSkolenia
                    druhSkolenia = druhSkoleniaOsoba.DruhSkolenia
                    If druhSkoleniaOsoba.OsvedcenieOsoba IsNot Nothing Then
                        definiciaSkolenia = druhSkoleniaOsoba.OsvedcenieOsoba.OpakovaneSkolenie
                        If definiciaSkolenia IsNot Nothing AndAlso druhSkolenia IsNot Nothing Then
                            ' Matches the certificate's repeated-training definition together with
                            ' the record's training type. Types with NeuvadzatDatNaslSkol set are
                            ' excluded, so their stored next date is left untouched.
                            defSkoleniaDruh = Uow.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse("DefiniciaSkolenia = ? And DruhSkolenia = ? And DruhSkolenia.NeuvadzatDatNaslSkol = 0", definiciaSkolenia, druhSkolenia))
                            If defSkoleniaDruh IsNot Nothing Then
                                interval = defSkoleniaDruh.Interval
                                ' AddMonths clamps to the month's end. For example, 31 January
                                ' plus an Interval of 1 gives the last day of February.
                                datum = datum.AddMonths(interval)
                                ' Saves only when the computed date differs, so unchanged records
                                ' are not committed again. A new date also clears
                                ' OdoslanyMailKoniecPlatnosti, and SaveAndCommit persists each
                                ' record on its own.
                                If druhSkoleniaOsoba.DatumNasledujucehoSkolenia = DateTime.MinValue Or druhSkoleniaOsoba.DatumNasledujucehoSkolenia <> datum Then
                                    druhSkoleniaOsoba.DatumNasledujucehoSkolenia = datum
                                    druhSkoleniaOsoba.OdoslanyMailKoniecPlatnosti = False
                                    druhSkoleniaOsoba.SaveAndCommit()
                                End If
                                ' Progress is reported only when the certificate has a person,
                                ' because the text needs CeleMeno.
                                If druhSkoleniaOsoba.OsvedcenieOsoba.Osoba IsNot Nothing Then
                                    Uow.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format("Aktualizácia pre osobu {0} ({1} z {2})", druhSkoleniaOsoba.OsvedcenieOsoba.Osoba.CeleMeno, poradie, kolekcia.Count), String.Empty, poradie)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            Uow.AplikaciaData.odkazAplikaciaWin.SplashClose()

            Uow.AplikaciaData.odkazAplikaciaWin.SplashInit(kolekcia.Count, "Aktualizácia stĺpca 'DatumNasledujucehoSkolenia' pre nahradzované školenia", "Nahradzovanie školení", String.Empty)
            opakovaneSkolenia = New XPCollectionSun(Of tSkolenieOpakovane)
            opakovaneSkolenia = New XPCollectionSun(Of tSkolenieOpakovane)(Uow, True)
            popis = String.Empty
            poradie = 0
            For Each skolenie As tSkolenieOpakovane In opakovaneSkolenia
                poradie += 1
                osobaSkolena = skolenie.OsobaSkolena
                ' Takes one certificate of the trained person. Repeated trainings whose person has
                ' no certificate are counted in poradie but skipped.
                najdene = Uow.FindObject(Of tOsvedcenieOsoba)(CriteriaOperator.Parse("Osoba=?", osobaSkolena))
                If najdene IsNot Nothing Then
                    osvedcenieOsoba = CType(najdene, tOsvedcenieOsoba)
                    ' popis serves only as the progress text, made from the organization name and
                    ' the training-type name.
                    If skolenie.Organizacia IsNot Nothing AndAlso Not String.IsNullOrEmpty(skolenie.Organizacia.Nazov) Then popis = skolenie.Organizacia.Nazov
                    If skolenie.DefDruhuSkolenia IsNot Nothing AndAlso skolenie.DefDruhuSkolenia.DruhSkolenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(skolenie.DefDruhuSkolenia.DruhSkolenia.Nazov) Then popis = popis & " - " & skolenie.DefDruhuSkolenia.DruhSkolenia.Nazov
                    Uow.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format("Aktualizácia pre opakované školenie {0} ({1} z {2})", popis, poradie, opakovaneSkolenia.Count), String.Empty, poradie)
                    tSkolenieOpakovane.NahradSkolenia(CType(Uow, UnitOfWorkEcoSun), skolenie, osvedcenieOsoba)
                End If
            Next
            Uow.AplikaciaData.odkazAplikaciaWin.SplashClose()
        End If
    End Sub

    ''' <summary>
    ''' Toggles both the column's editor ReadOnly and AllowEdit, and sets the panel's OpravaDisabled
    ''' to the same value.
    ''' </summary>
    Private Sub NastavEditovanie(ByVal stlpec As DevExpress.XtraGrid.Columns.GridColumn, ByVal nastavNaHodnotu As Boolean)
        OpravaDisabled = nastavNaHodnotu
        If stlpec.ColumnEdit IsNot Nothing Then stlpec.ColumnEdit.ReadOnly = nastavNaHodnotu
        stlpec.OptionsColumn.AllowEdit = Not nastavNaHodnotu
    End Sub

    ''' <summary>
    ''' Runs for every cell, so ZakazEdit locks or unlocks editing for the whole grid at once.
    ''' Column field names ending in "!" are the ones created by PridajStlpec. Editor buttons appear
    ''' only on the focused row.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(e.RowHandle), tDruhSkoleniaOsoba)
        NastavEditovanie(e.Column, ZakazEdit)
        Select Case e.Column.FieldName
            Case "DruhSkolenia!"
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow
                e.RepositoryItem = repositoryLookUpEditDruhSkolenia
            Case "DatumPoslednehoSkolenia"
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow
                e.RepositoryItem = repositoryDateEditPoslSkol
            Case "DatumNasledujucehoSkolenia"
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow
                e.RepositoryItem = repositoryDateEditNaslSkol
            Case "OrganizaciaVCaseSkolenia!"
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow
                e.RepositoryItem = repositoryLookUpEditOrganizacia
            Case "OdoslanyMailKoniecPlatnosti"
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow
                e.RepositoryItem = repositoryCheckEdit
        End Select
    End Sub

    ''' <summary>
    ''' Both lookups display Nazov from a server-mode source over the whole table. The organization
    ''' popup also lists the full postal address.
    ''' </summary>
    Public Sub AddRepository()
        SpolFun.BindSearchLookUpEdit(repositoryLookUpEditDruhSkolenia, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tDruhSkolenia)), "DruhSkolenia!", New String() {"Nazov"}, Nothing, 0)
        SpolFun.BindSearchLookUpEdit(repositoryLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(Uow, GetType(tOrganizacia)), "OrganizaciaVCaseSkolenia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, Nothing, 0)
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        PridajStlpec("DruhSkolenia")
        PridajStlpec("OrganizaciaVCaseSkolenia")
        GridView.OptionsBehavior.Editable = True
        GridView.OptionsBehavior.EditingMode = GridEditingMode.Inplace
        GridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        GridView.FocusedColumn = GridView.Columns("DatumPoslednehoSkolenia")
        AddRepository()
        ' Only the two lookups are added to the grid's repository items; the date and check
        ' editors are supplied per cell.
        GridView.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {repositoryLookUpEditDruhSkolenia})
        GridView.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {repositoryLookUpEditOrganizacia})
        GridView.Columns("DruhSkolenia!").ColumnEdit = repositoryLookUpEditDruhSkolenia
        GridView.Columns("OrganizaciaVCaseSkolenia!").ColumnEdit = repositoryLookUpEditOrganizacia
    End Sub

    ''' <summary>
    ''' The column name gets a "!" suffix while the caption keeps the plain name. For example,
    ''' "DruhSkolenia" yields field "DruhSkolenia!" with caption "DruhSkolenia".
    ''' </summary>
    Private Sub PridajStlpec(ByVal stlpec As String)
        Dim stlpecGridu As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns(stlpec & "!")
        If stlpecGridu Is Nothing Then
            stlpecGridu = New DevExpress.XtraGrid.Columns.GridColumn
            stlpecGridu.FieldName = stlpec & "!"
            stlpecGridu.Caption = stlpec
            stlpecGridu.Visible = True
        End If
        GridView.Columns.Add(stlpecGridu)
    End Sub

    ''' <summary>
    ''' Every time an in-place editor closes, the pending binding edit is pushed and the whole unit
    ''' of work is committed, so each cell change is persisted right away.
    ''' </summary>
    Private Sub GridView_HiddenEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.HiddenEditor
        BindingContext(DataSource).EndCurrentEdit()
        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Writes the chosen tDruhSkolenia straight onto the focused row. It does not recompute the
    ''' next training date.
    ''' </summary>
    Private Sub repositoryLookUpEditDruhSkolenia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles repositoryLookUpEditDruhSkolenia.EditValueChanged
        BindingContext(DataSource).EndCurrentEdit()
        Dim edit As CustomSearchLookUpEdit = CType(sender, CustomSearchLookUpEdit)
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(GridView.FocusedRowHandle), tDruhSkoleniaOsoba)
        druhSkoleniaOsoba.SetMemberValue("DruhSkolenia", CType(edit.EditValue, tDruhSkolenia))
    End Sub

    Private Sub repositoryLookUpEditOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles repositoryLookUpEditOrganizacia.EditValueChanged
        ZapisRepositoryDoDat(sender, "OrganizaciaVCaseSkolenia")
    End Sub

    ''' <summary>
    ''' Generic writer for lookups that return a tOrganizacia, where the member name is passed in.
    ''' It is currently used only for OrganizaciaVCaseSkolenia.
    ''' </summary>
    Private Sub ZapisRepositoryDoDat(ByVal sender As Object, ByVal lOrganizacia As String)
        BindingContext(DataSource).EndCurrentEdit()
        Dim edit As CustomSearchLookUpEdit = CType(sender, CustomSearchLookUpEdit)
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(GridView.FocusedRowHandle), tDruhSkoleniaOsoba)
        druhSkoleniaOsoba.SetMemberValue(lOrganizacia, CType(edit.EditValue, tOrganizacia))
    End Sub

    ''' <summary>
    ''' Despite the name, this handles EditValueChanged, so it runs on every change of the date.
    ''' sender.EditValue is resolved by late binding. A cleared editor gives Nothing, and CDate
    ''' turns that into MinValue, which makes ZistiDatumNasledujucehoSkolenia return MinValue and
    ''' leaves the next date alone.
    ''' </summary>
    Private Sub repositoryDateEditPoslSkol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles repositoryDateEditPoslSkol.EditValueChanged
        BindingContext(DataSource).EndCurrentEdit()
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(GridView.FocusedRowHandle), tDruhSkoleniaOsoba)
        druhSkoleniaOsoba.SetMemberValue("DatumPoslednehoSkolenia", CDate(sender.EditValue))
        Dim datumNasledujuci As DateTime = ZistiDatumNasledujucehoSkolenia(druhSkoleniaOsoba)
        ' When no definition matches, the returned value is the last date itself, so the next date
        ' becomes equal to the last date and the mail flag is cleared.
        If datumNasledujuci <> DateTime.MinValue Then
            druhSkoleniaOsoba.SetMemberValue("DatumNasledujucehoSkolenia", datumNasledujuci)
            druhSkoleniaOsoba.SetMemberValue("OdoslanyMailKoniecPlatnosti", False)
        End If
    End Sub

    ''' <summary>
    ''' A manually entered next date also resets the expiry-mail flag, the same way an automatic
    ''' recalculation does.
    ''' </summary>
    Private Sub repositoryDateEditNaslSkol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles repositoryDateEditNaslSkol.EditValueChanged
        BindingContext(DataSource).EndCurrentEdit()
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(GridView.FocusedRowHandle), tDruhSkoleniaOsoba)
        druhSkoleniaOsoba.SetMemberValue("DatumNasledujucehoSkolenia", CDate(sender.EditValue))
        druhSkoleniaOsoba.SetMemberValue("OdoslanyMailKoniecPlatnosti", False)
    End Sub

    ''' <summary>
    ''' A cleared value converts to False through CBool(Nothing).
    ''' </summary>
    Private Sub repositoryCheckEdit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles repositoryCheckEdit.EditValueChanged
        BindingContext(DataSource).EndCurrentEdit()
        Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = CType(GridView.GetRow(GridView.FocusedRowHandle), tDruhSkoleniaOsoba)
        druhSkoleniaOsoba.SetMemberValue("OdoslanyMailKoniecPlatnosti", CBool(sender.EditValue))
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        GridView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Uses the same rule as the first pass of the Aktualizovat button. It returns MinValue when
    ''' there is no last date, returns the last date unchanged when no definition matches, and
    ''' otherwise returns the last date plus Interval months; for example, an Interval of 24 moves
    ''' the date two years ahead. The record must have an OsvedcenieOsoba, because its
    ''' OpakovaneSkolenie is read without a check.
    ''' </summary>
    Public Function ZistiDatumNasledujucehoSkolenia(ByVal lDruhSkoleniaOsoba As tDruhSkoleniaOsoba) As DateTime
        Dim datum As DateTime = DateTime.MinValue
        If lDruhSkoleniaOsoba.DatumPoslednehoSkolenia <> DateTime.MinValue Then
            datum = lDruhSkoleniaOsoba.DatumPoslednehoSkolenia
            Dim interval As Integer
            Dim defSkoleniaDruh As tCisDefSkoleniaDruh
            Dim definiciaSkolenia As tCisDefiniciaSkolenia
            Dim druhSkolenia As tDruhSkolenia = lDruhSkoleniaOsoba.DruhSkolenia
            definiciaSkolenia = lDruhSkoleniaOsoba.OsvedcenieOsoba.OpakovaneSkolenie
            If definiciaSkolenia IsNot Nothing AndAlso druhSkolenia IsNot Nothing Then
                defSkoleniaDruh = Uow.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse("DefiniciaSkolenia = ? And DruhSkolenia = ? And DruhSkolenia.NeuvadzatDatNaslSkol = 0", definiciaSkolenia, druhSkolenia))
                If defSkoleniaDruh IsNot Nothing Then
                    interval = defSkoleniaDruh.Interval
                    datum = datum.AddMonths(interval)
                End If
            End If
        End If
        Return datum
    End Function

End Class
