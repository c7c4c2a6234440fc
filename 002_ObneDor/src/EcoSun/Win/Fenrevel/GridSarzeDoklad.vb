' Lets the user split each qualifying tPolFS line of a tDokladFS document into Sarza quantities
' with Exspiracia dates, then commits them through the document's unit of work. The upper grid
' lists the lines; on each focus change the previous line's working rows are written back to
' tPolFsSarza records (PolozkaUlozit) and the new line's records are copied into temporary
' tPolozkaSarze rows (PolozkaNacitat) shown in UPanelGridZoznam. The lookup, date and quantity
' editors add to those rows through Pridat. Saving flushes the focused line, checks every line
' with FormularValidacia, and only then commits and closes. Option Compare Text makes every Sarza
' string comparison here, including the LINQ Where clauses, case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridSarzeDoklad

    ''' <summary>
    ''' Both delegates are used only with BeginInvoke, so editor updates run after the current event
    ''' handler and focus change have finished.
    ''' </summary>
    Public Delegate Sub DelAktualizujExspiraciu(pDatum As Date)
    Public Delegate Sub DelPrvkyDefaultHodnoty()

    Private Enum eMode
        Novy
        Oprava
    End Enum

    Private Enum eZnamienko
        Nedefinovane
        Plus
        Minus
    End Enum

    ''' <summary>
    ''' Set only by the two constructors that take a document; every data and validation step reads
    ''' it.
    ''' </summary>
    Private ReadOnly Doklad As tDokladFS
    ''' <summary>
    ''' Either the caller's document unit of work or a new one; every working row and new
    ''' tPolFsSarza record is created in it, so nothing is stored until CommitChanges.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private PolozkyPreGrid As XPCollectionSun(Of tPolFS)
    Private ZoznamPreGrid As XPCollectionSun(Of tPolozkaSarze)
    Private ZoznamPreCombo As XPCollectionSun(Of tKartaStavSarza)
    Private WithEvents RepositoryStlpecMnozstvo As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Private ReadOnly Property Polozka As tPolFS
        Get
            ' Nothing when no row of the lines grid is focused; callers check for that.
            Polozka = CType(BGridViewPolozky.GetRow(BGridViewPolozky.FocusedRowHandle), tPolFS)
        End Get
    End Property

    Private ReadOnly Property Kusy As Decimal
        Get
            Dim l As tPolFS = Polozka
            ' Quantity of the focused line in the document's direction: Prijem_mj for receipt
            ' types, otherwise Vydaj_mj, and 0 with no focused line.
            Kusy = If(l Is Nothing, 0, If(Doklad.TpohPrijem, l.Prijem_mj, l.Vydaj_mj))
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shares the caller's unit of work, so committing here also commits anything else pending in
    ''' it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pDoklad As tDokladFS)
        MyBase.New(lAplikaciaWin)

        'This call is required by the designer.
        InitializeComponent()

        Me.Icon = pParentForm.Icon
        Doklad = pDoklad
        Uow = pDoklad.Uow
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pDokladOid As System.Guid)
        MyBase.New(lAplikaciaWin)

        'This call is required by the designer.
        InitializeComponent()

        Me.Icon = pParentForm.Icon
        Uow = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
        Doklad = Uow.FindObjectByOid(Of tDokladFS)(pDokladOid, False)
    End Sub

    ''' <summary>
    ''' PolozkyPreGrid must be filled before InicializaciaDesign binds it to the lines grid.
    ''' </summary>
    Private Sub InicializaciaData()
        PolozkyPreGrid = New XPCollectionSun(Of tPolFS)(Uow, False)
        InicializaciaDataPolozky()
        ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSarze)(Uow, False)
        ZoznamPreCombo = New XPCollectionSun(Of tKartaStavSarza)(Uow, False)
    End Sub

    Private Sub InicializaciaDataPolozky()
        For Each lPolozka As tPolFS In Doklad.Polozky
            If lPolozka.SkladKarta?.Katalog Is Nothing Then Continue For
            ' A line is kept when its catalog has MaSarze or when it already carries Sarze
            ' records, so stray records stay visible and FormularValidacia can reject them.
            If Not lPolozka.SkladKarta.Katalog.MaSarze AndAlso lPolozka.Sarze.Count = 0 Then Continue For
            PolozkyPreGrid.Add(lPolozka)
        Next
    End Sub

    Private Sub InicializaciaDesign()
        Me.Text = String.Format("Šarže a exspirácie dokladu: {0} {1}", Doklad.Tpoh, Doklad.Cislo)
        InicializaciaDesignPolozky()
        InicializaciaDesignCombo()
        InicializaciaDesignGrid()
    End Sub

    Private Sub InicializaciaDesignPolozky()
        BGridControlPolozky.DataSource = PolozkyPreGrid
    End Sub

    Private Sub InicializaciaDesignCombo()
        BGridLookUpEditComboBoxModeSarza.Properties.DataSource = ZoznamPreCombo
        ' For issue documents the lookup opens at once and rejects typed text, so only existing
        ' StavySarze values can be chosen; other types may type a new Sarza.
        BGridLookUpEditComboBoxModeSarza.Properties.ImmediatePopup = Doklad.TpohVydaj
        BGridLookUpEditComboBoxModeSarza.Properties.ValueMember = "Sarza"
        BGridLookUpEditComboBoxModeSarza.Properties.DisplayMember = "Sarza"
        BGridLookUpEditComboBoxModeSarza.Properties.AcceptEditorTextAsNewValue = If(Doklad.TpohVydaj, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.True)
    End Sub

    Private Sub InicializaciaDesignGrid()

        UPanelGridZoznam.NechcemOznacX = True
        UPanelGridZoznam.NovyDisabled = True
        UPanelGridZoznam.OpravaDisabled = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        UPanelGridZoznam.ZobrazitBarNadpis = False

        ' Binds the still empty ZoznamPreGrid; PolozkaNacitat rebinds a fresh collection on every
        ' line change.
        UPanelGridZoznam.InitAsParent(ZoznamPreGrid, Nothing, AplikaciaWinEcoSun, False, False, Nothing)

        InicializaciaStlpecMnozstvo()

    End Sub

    Private Sub InicializaciaStlpecMnozstvo()

        Dim lFormatString As String = SpolFun.NastavFormatCisla(2)
        Dim lColumn As DevExpress.XtraGrid.Columns.GridColumn = UPanelGridZoznam.GridView.Columns("Mnozstvo")

        ' Without a Mnozstvo column the editor is not set up and the list stays as initialised.
        If lColumn Is Nothing Then Exit Sub

        UPanelGridZoznam.GridControl.BeginUpdate()

        ' Each call adds the same repository item again, so this is meant to run once, from Load.
        RepositoryStlpecMnozstvo.Name = "RICE_" & lColumn.FieldName.Replace(".", "_")
        RepositoryStlpecMnozstvo.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        RepositoryStlpecMnozstvo.Mask.EditMask = lFormatString
        RepositoryStlpecMnozstvo.Mask.UseMaskAsDisplayFormat = True
        RepositoryStlpecMnozstvo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        UPanelGridZoznam.GridControl.RepositoryItems.Add(RepositoryStlpecMnozstvo)

        lColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        lColumn.DisplayFormat.FormatString = lFormatString
        lColumn.ColumnEdit = RepositoryStlpecMnozstvo
        lColumn.OptionsColumn.AllowEdit = True
        lColumn.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        lColumn.AppearanceCell.FontStyleDelta = FontStyle.Bold

        ' Only Mnozstvo is switched to editable; the view becomes editable so that column can take
        ' input.
        UPanelGridZoznam.GridView.OptionsBehavior.Editable = True
        UPanelGridZoznam.GridView.FocusedColumn = lColumn

        UPanelGridZoznam.GridControl.EndUpdate()

    End Sub

    Private Sub PolozkaNacitat(ByVal pPolozka As tPolFS)

        ' A new collection per line, so rows of the previously shown line are not mixed in.
        ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSarze)(Uow, False)

        For Each lSarza As tPolFsSarza In pPolozka.Sarze
            Dim NovaSarza As New tPolozkaSarze(Uow)
            NovaSarza.Sarza = lSarza.Sarza
            NovaSarza.Exspiracia = lSarza.Exspiracia
            NovaSarza.Stav = lSarza.KartaSarzaStav.Stav12
            ' Same direction rule as Kusy, taken from the line's own document.
            NovaSarza.Mnozstvo = If(pPolozka.DokladFS.TpohPrijem, lSarza.Prijem_mj, lSarza.Vydaj_mj)
            ZoznamPreGrid.Add(NovaSarza)
        Next

        UPanelGridZoznam.InitAsParent(ZoznamPreGrid, Nothing, AplikaciaWinEcoSun, False, False, Nothing)
        UPanelGridZoznam.GridView.MoveFirst()
        UPanelGridZoznam.GridView.ClearSelection()
        UPanelGridZoznam.GridView.SelectRow(UPanelGridZoznam.GridView.FocusedRowHandle)

        ' Lookup choices are the card's StavySarze, sorted by Sarza.
        ZoznamPreCombo = New XPCollectionSun(Of tKartaStavSarza)(pPolozka.SkladKarta.StavySarze)
        ZoznamPreCombo.DisplayableProperties = String.Format("{0};{1};{2}", "Sarza", "Exspiracia", "Stav12")
        ZoznamPreCombo.DisplayablePropertiesSun = ZoznamPreCombo.DisplayableProperties
        ZoznamPreCombo.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Sarza", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BGridLookUpEditComboBoxModeSarza.Properties.DataSource = ZoznamPreCombo

        BGridLookUpEditComboBoxModeSarza.EditValue = Nothing
        ' Deferred so the suggested remaining quantity is computed after the rebinding and focus
        ' change complete.
        BeginInvoke(New DelPrvkyDefaultHodnoty(AddressOf PrvkyDefaultHodnoty))

    End Sub

    ''' <summary>
    ''' Two phases: records whose Sarza no longer has a working row are deleted, then rows with
    ''' non-zero Mnozstvo are created or updated. Example: records A and B, rows A=3 and C=2 give B
    ''' deleted, A set to 3, C created with 2. Deletions are collected first so pPolozka.Sarze is
    ''' not changed while it is enumerated.
    ''' </summary>
    Private Sub PolozkaUlozit(ByVal pPolozka As tPolFS)

        Dim ZoznamNaVymazanie As New List(Of tPolFsSarza)
        For Each lSarza As tPolFsSarza In pPolozka.Sarze
            Dim Sarza = lSarza
            Dim SarzyZrovnania = From ps In ZoznamPreGrid Where ps.Sarza = Sarza.Sarza
            Dim Pred = (From ps In SarzyZrovnania Select ps).Any
            If Not Pred Then ZoznamNaVymazanie.Add(lSarza)
        Next
        For i As Integer = 0 To ZoznamNaVymazanie.Count - 1
            ZoznamNaVymazanie(i).Delete()
        Next

        Dim lPolFsSarza As tPolFsSarza
        For Each lSarza As tPolozkaSarze In From x In ZoznamPreGrid Where x.Mnozstvo <> 0
            lPolFsSarza = VratPolFsSarza(pPolozka, lSarza)
            ' The time part is dropped, so only the date is stored.
            lPolFsSarza.Exspiracia = lSarza.Exspiracia.Date
            If Doklad.TpohPrijem Then
                lPolFsSarza.Prijem_mj = lSarza.Mnozstvo
            ElseIf Doklad.TpohVydaj Then
                lPolFsSarza.Vydaj_mj = lSarza.Mnozstvo
            End If
        Next

    End Sub

    ''' <summary>
    ''' Converts the data-source index into a row handle, since row order in the view can differ
    ''' from the collection, then focuses and selects that line.
    ''' </summary>
    Private Sub PolozkaGridSkok(ByVal pPol As tPolFS)
        Dim lBaseIndex As Integer = PolozkyPreGrid.BaseIndexOf(pPol)
        Dim lRowHandle As Integer = BGridViewPolozky.GetRowHandle(lBaseIndex)
        BGridViewPolozky.ClearSelection()
        BGridViewPolozky.FocusedRowHandle = lRowHandle
        BGridViewPolozky.SelectRow(lRowHandle)
    End Sub

    Private Sub Pridat()

        ' TlacitkoValidacia has ensured the lookup holds a value. Quantities accumulate: adding A
        ' with 2 then A with 3 gives 5, while Exspiracia takes the last value entered.
        Dim lSarza As tPolozkaSarze = VratPolozkaSarze(BGridLookUpEditComboBoxModeSarza.EditValue.ToString)
        lSarza.Exspiracia = BDateEditExspiracia.DateTime.Date
        lSarza.Mnozstvo += Convert.ToDecimal(BCalcEditMnozstvo.EditValue)

    End Sub

    Private Function VratPolFsSarza(pPolozka As tPolFS, pPolSa As tPolozkaSarze) As tPolFsSarza

        Dim RetV As tPolFsSarza = Nothing

        ' First record with the same Sarza; otherwise a new one is created in Uow and linked to
        ' the line through PolFS.
        Dim lSarzy = From sa In pPolozka.Sarze.OfType(Of tPolFsSarza)() Where sa.Sarza = pPolSa.Sarza Select sa
        RetV = lSarzy.FirstOrDefault

        If RetV Is Nothing Then
            RetV = New tPolFsSarza(Uow) With {.PolFS = pPolozka, .Sarza = pPolSa.Sarza}
        End If

        VratPolFsSarza = RetV

    End Function

    Private Function VratPolozkaSarze(pSarza As String) As tPolozkaSarze

        Dim RetV As tPolozkaSarze = Nothing

        ' Reuses a row with the same Sarza so repeated additions merge; a new row is added to the
        ' grid list.
        Dim lSarzy = From ps In ZoznamPreGrid Where ps.Sarza = pSarza Select ps
        RetV = lSarzy.FirstOrDefault

        If RetV Is Nothing Then
            RetV = New tPolozkaSarze(Uow) With {.Sarza = pSarza}
            ZoznamPreGrid.Add(RetV)
        End If

        VratPolozkaSarze = RetV

    End Function

    Private Sub PrvkyDefaultHodnoty()

        ' Default quantity is the line's remainder: Kusy 10 with rows 4 and 3 suggests 3; it turns
        ' negative when rows exceed the line.
        Dim lMnozstvoSarz As Decimal = ZoznamPreGrid.Select(Function(pol) pol.Mnozstvo).Sum

        BGridLookUpEditComboBoxModeSarza.EditValue = Nothing
        BDateEditExspiracia.EditValue = Nothing
        BCalcEditMnozstvo.EditValue = Kusy - lMnozstvoSarz

    End Sub

    Private Sub AktualizujExspiraciu(pExspiracia As Date)
        ' An empty date clears the editor instead of showing a default date.
        If pExspiracia.IsNotEmpty Then
            BDateEditExspiracia.EditValue = pExspiracia
        Else
            BDateEditExspiracia.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and focus the first offending editor; zero is rejected, negative
    ''' quantities pass.
    ''' </summary>
    Private Function TlacitkoValidacia() As Boolean

        If Not DataSpolFun.MaHodnotu(BGridLookUpEditComboBoxModeSarza.EditValue) Then
            Info.Vystraha({"Šarža musí byť zadaná!"})
            BGridLookUpEditComboBoxModeSarza.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(BCalcEditMnozstvo.EditValue) Then
            Info.Vystraha({"Množstvo musí byť zadané!"})
            BCalcEditMnozstvo.Select()
            Return False
        End If

        If Convert.ToDecimal(BCalcEditMnozstvo.EditValue) = 0 Then
            Info.Vystraha({"Množstvo musí byť zadané!"})
            BCalcEditMnozstvo.Select()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Walks every line row and stops at the first failure, focusing that line. It rejects records
    ''' on a line whose catalog lacks MaSarze, and a mismatch between the summed record quantities
    ''' and the line quantity, both in the document's direction.
    ''' </summary>
    Private Function FormularValidacia() As Boolean

        Dim Mnozstvo As Decimal
        For i As Integer = 0 To BGridViewPolozky.RowCount - 1

            ' Group rows carry no tPolFS and are skipped.
            If Not BGridViewPolozky.IsDataRow(i) Then Continue For

            Dim Polozka As tPolFS = CType(BGridViewPolozky.GetRow(i), tPolFS)
            If Polozka Is Nothing Then Continue For

            If Polozka.Sarze.Count > 0 AndAlso Not Polozka.SkladKarta.Katalog.MaSarze Then
                PolozkaGridSkok(Polozka)
                Info.Vystraha({"Karta so zadanou šaržou na doklade nemá zapnutú evidenciu šarží v katalógu!"})
                Return False
            End If

            If Polozka.SkladKarta.Katalog.MaSarze Then
                Mnozstvo = (From fsSa In Polozka.Sarze.OfType(Of tPolFsSarza)() Select New hv(Of Decimal)(If(Polozka.DokladFS.TpohPrijem, fsSa.Prijem_mj, fsSa.Vydaj_mj))).Sum(Function(x) x.Sumar)
                If Mnozstvo <> If(Doklad.TpohPrijem, Polozka.Prijem_mj, Polozka.Vydaj_mj) Then
                    PolozkaGridSkok(Polozka)
                    Info.Vystraha({"Množstvo zadané v šaržiach nie je zhodné s množstvom zadaným na položke dokladu!"})
                    Return False
                End If
            End If

        Next

        Return True

    End Function

    Private Sub GridSarzeDoklad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the designer from touching document data.
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()

    End Sub

    ''' <summary>
    ''' Escape closes; Ctrl+Enter clicks save and blanks the message before the base call so it is
    ''' not processed further; Delete clears the lookup only while its editor is active.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Dim lReturnValue As Boolean = False

        Select Case keyData

            Case Keys.Escape

                msg = New Message
                Me.Close()

            Case Keys.Control Or Keys.Enter

                lReturnValue = True
                BSimpleButtonUlozit.PerformClick()

            Case Keys.Delete
                If BGridLookUpEditComboBoxModeSarza.IsEditorActive Then
                    BGridLookUpEditComboBoxModeSarza.EditValue = Nothing
                End If

        End Select

        If lReturnValue Then msg = New Message
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Fills Exspiracia from the card's existing stock entry for the chosen Sarza, or else today
    ''' plus the catalog's Trvanlivost in days, e.g. 30 gives 30 days from now. The update is
    ''' deferred so it lands after the lookup finishes its own processing.
    ''' </summary>
    Private Sub BGridLookUpEditComboBoxModeSarza_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditComboBoxModeSarza.EditValueChanged
        Dim lKartaStavSarza As tKartaStavSarza = Nothing
        Dim lPolozka As tPolFS = Polozka
        If lPolozka Is Nothing OrElse lPolozka.SkladKarta Is Nothing OrElse lPolozka.SkladKarta.Katalog Is Nothing Then Exit Sub
        Dim lSarza As String = If(BGridLookUpEditComboBoxModeSarza.EditValue?.ToString, String.Empty)
        Dim lKsss = From kss In lPolozka.SkladKarta.StavySarze Where kss.Sarza = lSarza Select kss
        lKartaStavSarza = lKsss.FirstOrDefault
        If lKartaStavSarza IsNot Nothing Then
            BeginInvoke(New DelAktualizujExspiraciu(AddressOf AktualizujExspiraciu), New Object() {lKartaStavSarza.Exspiracia})
        Else
            BeginInvoke(New DelAktualizujExspiraciu(AddressOf AktualizujExspiraciu), New Object() {Now.AddDays(lPolozka.SkladKarta.Katalog.Trvanlivost)})
        End If

    End Sub

    Private Sub BSimpleButtonPridat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridat.Click
        If TlacitkoValidacia() = False Then Exit Sub
        Me.Pridat()
        ' Returning focus to the lookup fires its Enter handler, which resets the editors and
        ' suggests the new remainder.
        BGridLookUpEditComboBoxModeSarza.Select()
    End Sub

    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click

        ' The focused line's working rows exist only in ZoznamPreGrid until written back, and
        ' FormularValidacia reads the tPolFsSarza records. If validation fails, the form stays
        ' open with those writes pending in Uow.
        If Polozka IsNot Nothing Then Me.PolozkaUlozit(Polozka)

        If FormularValidacia() = False Then
            Exit Sub
        End If

        ' The document is marked modified before the unit of work commits.
        Doklad.SetModified()
        Uow.CommitChanges()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without committing anything.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BGridViewPolozky_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles BGridViewPolozky.FocusedRowChanged
        ' The previous line is written back before the new one is loaded, because loading replaces
        ' ZoznamPreGrid.
        Dim lPolozka1 As tPolFS = CType(BGridViewPolozky.GetRow(e.PrevFocusedRowHandle), tPolFS)
        Dim lPolozka2 As tPolFS = CType(BGridViewPolozky.GetRow(e.FocusedRowHandle), tPolFS)
        If lPolozka1 IsNot Nothing Then
            PolozkaUlozit(lPolozka1)
        End If
        If lPolozka2 IsNot Nothing Then
            PolozkaNacitat(lPolozka2)
        End If
    End Sub

    ''' <summary>
    ''' Each navigation button only moves focus; FocusedRowChanged then saves the old line and loads
    ''' the new one.
    ''' </summary>
    Private Sub BSimpleButtonGridHore_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGridHore.Click
        BGridViewPolozky.MoveFirst()
    End Sub

    Private Sub BSimpleButtonGridVyssie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGridVyssie.Click
        BGridViewPolozky.MovePrev()
    End Sub

    Private Sub BSimpleButtonGridNizsie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGridNizsie.Click
        BGridViewPolozky.MoveNext()
    End Sub

    Private Sub BSimpleButtonGridDole_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGridDole.Click
        BGridViewPolozky.MoveLast()
    End Sub

    ''' <summary>
    ''' Every entry into the lookup clears the editors and proposes the remaining quantity after
    ''' focus settles.
    ''' </summary>
    Private Sub BGridLookUpEditComboBoxModeSarza_Enter(sender As Object, e As EventArgs) Handles BGridLookUpEditComboBoxModeSarza.Enter
        BeginInvoke(New DelPrvkyDefaultHodnoty(AddressOf PrvkyDefaultHodnoty))
    End Sub

End Class
End Namespace
