' Lets the user split one document line's quantity across batches, each with expiry and production
' dates, and then writes that split back to the line's batch records. The constructor reads the
' line once and fixes three things: the direction (receipt or issue), the target quantity Kusy,
' and whether batches already exist. On Load, InicializaciaData fills ZoznamPreGrid with editable
' rows copied from the line's saved batches and fills ZoznamPreCombo with the card batch states
' offered for selection. InicializaciaDesign then binds both lists, so it must run after
' InicializaciaData. The Add button validates the entry and merges it into a grid row; OK checks
' the totals and stock, and Ulozit rebuilds the line's batch records in the line's unit of work.
' Option Compare Text makes the in-memory batch-number matches done with = ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class GridSarze
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Both delegates are used with BeginInvoke, so editor resets and date fills are queued until
    ''' the current event handler has finished.
    ''' </summary>
    Public Delegate Sub DelVymazatPrvky()
    Public Delegate Sub DelAktualizujExspiraciu(ByVal pDatum As Date, ByVal pDatumVyroby As Date)

    ''' <summary>
    ''' Stays Nedefinovane when the document is neither a receipt nor an issue, or when there is no
    ''' document. If both flags are set, Vydaj wins because the constructor checks it second.
    ''' </summary>
    Private Enum eTypPohybu
        Nedefinovane = 0
        Prijem
        Vydaj
    End Enum

    Private Enum eZnamienko
        Nedefinovane = 0
        Plus
        Minus
    End Enum

    Private Enum eMode
        Novy
        Oprava
    End Enum

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Sklad

    ''' <summary>
    ''' These read-only fields are set only by the constructor that takes a tPolFS. With the other
    ''' constructors Polozka stays Nothing, and Load and Shown exit early.
    ''' </summary>
    Private ReadOnly Polozka As tPolFS
    Private ReadOnly Kusy As Decimal
    Private ReadOnly Pohyb As eTypPohybu
    Private ReadOnly PohybSkladovy As Boolean
    Private ReadOnly Znamienko As eZnamienko
    Private ReadOnly Mode As eMode

    ''' <summary>
    ''' Taken from Polozka in InicializaciaData, so every grid row and every new batch record
    ''' belongs to the same unit of work as the document line.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private ZoznamPreGrid As XPCollectionSun(Of tPolozkaSarze)
    Private ZoznamPreCombo As XPCollectionSun(Of tKartaStavSarza)

    ''' <summary>
    ''' Declared WithEvents so the Validating handler below can attach to the editor that
    ''' InicializaciaStlpecMnozstvo registers on the Mnozstvo column.
    ''' </summary>
    Private WithEvents RepositoryStlpecMnozstvo As New RepositoryItemTextEdit

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Copies the parent form's icon and derives the movement direction and Kusy from the line's
    ''' document flags. A receipt takes Prijem_mj and an issue takes Vydaj_mj.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal pParentForm As Form, ByVal pPolozka As tPolFS)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        Polozka = pPolozka

        If Not Polozka?.DokladFS Is Nothing Then
            PohybSkladovy = Polozka.DokladFS.DL

            If Polozka.DokladFS.TpohPrijem Then
                Pohyb = eTypPohybu.Prijem
                Kusy = Polozka.Prijem_mj
            End If

            If Polozka.DokladFS.TpohVydaj Then
                Pohyb = eTypPohybu.Vydaj
                Kusy = Polozka.Vydaj_mj
            End If

        End If

        ' Zero counts as Plus. For example, Kusy of -3 gives Minus and Kusy of 0 gives Plus.
        Znamienko = CType(IIf(Kusy >= 0, eZnamienko.Plus, eZnamienko.Minus), eZnamienko)
        ' Novy when the line has no saved batches yet, otherwise Oprava.
        Mode = CType(IIf(Polozka.Sarze.Count = 0, eMode.Novy, eMode.Oprava), eMode)

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
            BLayoutControlItemUDI.Text = "Číslo UL"
        End If
    End Sub

    ''' <summary>
    ''' Builds the grid rows first, then chooses the batch states offered in the combo according to
    ''' direction and global settings, and finally puts the unassigned remainder into the quantity
    ''' editor.
    ''' </summary>
    Private Sub InicializaciaData()
        Uow = Polozka.Uow

        ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSarze)(Uow, False)

        InicializaciaDataGrid()

        Dim lNastavenia As tNastaveniaOasisGlobal = CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim lDatumDokladu As Date = Polozka.DokladFS.Datum

        ' For a receipt with this setting, the query runs through Uow against this card's batch
        ' states. It keeps only unblocked batches whose expiry is strictly later than the document
        ' date, so a batch expiring on the document date itself is left out.
        If Pohyb = eTypPohybu.Prijem AndAlso lNastavenia.NeponukatSarzePoDatumeExpiraciePriPrijme Then
            Dim lGroupOpAnd As GroupOperator
            lGroupOpAnd = New GroupOperator(GroupOperatorType.And,
                                            New BinaryOperator("Karta", Polozka.SkladKarta),
                                            New BinaryOperator("Exspiracia", lDatumDokladu, BinaryOperatorType.Greater))
            lGroupOpAnd.Operands.Add(New BinaryOperator("Blokovana", False))

            ZoznamPreCombo = New XPCollectionSun(Of tKartaStavSarza)(Uow, lGroupOpAnd)
        ElseIf Pohyb = eTypPohybu.Vydaj AndAlso lNastavenia.NeponukatSarzeSNulovymStavomPriVydaji Then
            Dim lGroupOpAnd As GroupOperator
            lGroupOpAnd = New GroupOperator(GroupOperatorType.And,
                                            New BinaryOperator("Karta", Polozka.SkladKarta),
                                            New BinaryOperator("Stav12", 0D, BinaryOperatorType.Greater))
            lGroupOpAnd.Operands.Add(New BinaryOperator("Blokovana", False))

            ZoznamPreCombo = New XPCollectionSun(Of tKartaStavSarza)(Uow, lGroupOpAnd)
        Else
            Dim lBinOp As BinaryOperator
            lBinOp = New BinaryOperator("Blokovana", False)

            ZoznamPreCombo = New XPCollectionSun(Of tKartaStavSarza)(Polozka.SkladKarta.StavySarze, lBinOp)
        End If

        ' These are the columns shown in the lookup popup. The same list is copied to
        ' DisplayablePropertiesSun.
        ZoznamPreCombo.DisplayableProperties = "Sarza;Exspiracia;Stav12;UDI;Text1;Text2;Text3"
        ZoznamPreCombo.DisplayablePropertiesSun = ZoznamPreCombo.DisplayableProperties
        ZoznamPreCombo.Sorting = New DevExpress.Xpo.SortingCollection({New DevExpress.Xpo.SortProperty("Sarza", DevExpress.Xpo.DB.SortingDirection.Ascending)})


        ' Shows what is still unassigned. For example, Kusy 10 with grid rows totalling 4 puts 6
        ' into the editor.
        BCalcEditMnozstvo.EditValue = Kusy - ZoznamPreGrid.Sum(Function(x) x.Mnozstvo)
    End Sub

    ''' <summary>
    ''' Turns each saved tPolFsSarza of the line into an editable tPolozkaSarze row. The row's Stav
    ''' is the current Stav12 of the linked card batch state, and its Mnozstvo is Prijem_mj for a
    ''' receipt and Vydaj_mj otherwise.
    ''' </summary>
    Private Sub InicializaciaDataGrid()

        Dim lPolozkaSarze As tPolozkaSarze

        Dim lSarza As tPolFsSarza

        For Each lSarza In Polozka.Sarze
            lPolozkaSarze = New tPolozkaSarze(Uow)

            lPolozkaSarze.Sarza = lSarza.Sarza
            lPolozkaSarze.Exspiracia = lSarza.Exspiracia
            lPolozkaSarze.DatumVyroby = lSarza.DatumVyroby
            lPolozkaSarze.Stav = lSarza.KartaSarzaStav.Stav12
            lPolozkaSarze.Mnozstvo = If(Pohyb = eTypPohybu.Prijem, lSarza.Prijem_mj, lSarza.Vydaj_mj)
            lPolozkaSarze.UDI = lSarza.UDI


            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Or AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
                lPolozkaSarze.Text1 = lSarza.Text1
                lPolozkaSarze.Text2 = lSarza.Text2
                lPolozkaSarze.Text3 = lSarza.Text3

                lPolozkaSarze.Text4 = lSarza.Text4
            End If

            ZoznamPreGrid.Add(lPolozkaSarze)
        Next

        ' Under Zalletec, a tDokladPE line with no batches of its own is seeded from the document
        ' line whose PoradieRiadku is 1, provided that line has batches.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Then
            If Polozka.Sarze.Count = 0 AndAlso TypeOf Polozka.DokladFS Is tDokladPE Then
                Dim lSarzaKopia As tPolFS = Nothing

                If Not Polozka?.DokladFS Is Nothing AndAlso Not Polozka?.DokladFS?.Polozky Is Nothing Then
                    lSarzaKopia = (From p In Polozka.DokladFS.Polozky.Cast(Of tPolFS)()
                                   Where p.PoradieRiadku = 1 AndAlso Not p.Sarze Is Nothing AndAlso p.Sarze.Count > 0
                                   Select p).FirstOrDefault
                End If

                If Not lSarzaKopia Is Nothing Then
                    ' The Exit For stops the loop after its first pass, so only the first batch of
                    ' that line is copied into the grid.
                    For Each sPec As tPolFsSarza In lSarzaKopia.Sarze
                        lPolozkaSarze = New tPolozkaSarze(Uow)
                        lPolozkaSarze.Sarza = sPec.Sarza
                        lPolozkaSarze.Exspiracia = sPec.Exspiracia
                        lPolozkaSarze.Mnozstvo = sPec.Mnozstvo
                        lPolozkaSarze.Text1 = sPec.Text1
                        lPolozkaSarze.Text2 = sPec.Text2
                        lPolozkaSarze.Text3 = sPec.Text3

                        ZoznamPreGrid.Add(lPolozkaSarze)
                        Exit For

                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one row for every batch state on the card with the batch's current stock and dates. No
    ''' quantity is set, so each row starts with the default Mnozstvo.
    ''' </summary>
    Private Sub InicializaciaDataVydaj()

        Dim lPolozkaSarze As tPolozkaSarze

        For Each lKartaStavSarza As tKartaStavSarza In Polozka.SkladKarta.StavySarze
            lPolozkaSarze = New tPolozkaSarze(Uow)

            lPolozkaSarze.Sarza = lKartaStavSarza.Sarza
            lPolozkaSarze.Exspiracia = lKartaStavSarza.Exspiracia
            lPolozkaSarze.DatumVyroby = lKartaStavSarza.DatumVyroby
            lPolozkaSarze.Stav = lKartaStavSarza.Stav12
            lPolozkaSarze.UDI = lKartaStavSarza.UDI

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Or AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
                lPolozkaSarze.Text1 = lKartaStavSarza.Text1
                lPolozkaSarze.Text2 = lKartaStavSarza.Text2
                lPolozkaSarze.Text3 = lKartaStavSarza.Text3

                lPolozkaSarze.Text4 = lKartaStavSarza.Text4
            End If

            ZoznamPreGrid.Add(lPolozkaSarze)

        Next
    End Sub

    ''' <summary>
    ''' Sets the title and quantity label, binds the combo and grid, and shows the auto-issue button
    ''' and the Zalletec fields only when they apply.
    ''' </summary>
    Private Sub InicializaciaDesign()

        Me.Text = $"Šarže a exspirácie karty: {Polozka.SkladKarta.KatalogCisloNazov}"

        SimpleLabelItemPolozkaMnozstvo.Text = $"Množstvo na položke: {Kusy.ToString("n2")}"

        InicializaciaDesignCombo()
        InicializaciaDesignGrid()

        ' The auto-issue button is shown only for an issue. The F7 shortcut in ProcessCmdKey
        ' checks the same visibility.
        BLayoutControlItemVydajAutomat.ContentVisible = Pohyb = eTypPohybu.Vydaj

        ' Under Dalberel, an extra Edit button on the batch lookup makes the ButtonClick handler
        ' generate the next numeric batch number.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dalberel Then
            Dim lEdBut As New EditorButton
            lEdBut.Kind = ButtonPredefines.Edit
            BGridLookUpEditComboBoxModeSarza.Properties.Buttons.Add(lEdBut)
        End If

        BLayoutControlItemZalletec.Visibility = If(AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

    End Sub

    ''' <summary>
    ''' ValueMember and DisplayMember are both Sarza, so EditValue is the batch number itself. Later
    ''' code compares it against Sarza and converts it with ToString.
    ''' </summary>
    Private Sub InicializaciaDesignCombo()
        BGridLookUpEditComboBoxModeSarza.Properties.DataSource = ZoznamPreCombo
        BGridLookUpEditComboBoxModeSarza.Properties.ImmediatePopup = Pohyb = eTypPohybu.Vydaj
        BGridLookUpEditComboBoxModeSarza.Properties.ValueMember = "Sarza"
        BGridLookUpEditComboBoxModeSarza.Properties.DisplayMember = "Sarza"
        ' A receipt accepts typed text as a new batch number that is not in the list. An issue
        ' limits the entry to the batches offered.
        BGridLookUpEditComboBoxModeSarza.Properties.AcceptEditorTextAsNewValue = If(Pohyb = eTypPohybu.Vydaj, DefaultBoolean.False, DefaultBoolean.True)

        ' Under Lanrebex, a tDokladPE starts with the document date, in short date form, as the
        ' proposed batch number.
        If Me.AplikaciaData.SpolocneAppData.Lanrebex Then
            If TypeOf Polozka.DokladFS Is tDokladPE Then
                BGridLookUpEditComboBoxModeSarza.EditValue = Polozka.DokladFS.Datum.ToShortDateString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns off the grid panel's new, edit and double-click actions. After InitAsParent binds
    ''' ZoznamPreGrid, only the Mnozstvo column is made editable.
    ''' </summary>
    Private Sub InicializaciaDesignGrid()
        UPanelGridZoznam.NechcemOznacX = True
        UPanelGridZoznam.NovyDisabled = True
        UPanelGridZoznam.OpravaDisabled = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.InitAsParent(ZoznamPreGrid, Nothing, AplikaciaWinEcoSun, False, False, Nothing)

        InicializaciaStlpecMnozstvo()
    End Sub

    ''' <summary>
    ''' Sets up an in-place numeric editor on the Mnozstvo column using the two-decimal format from
    ''' SpolFun. If the column does not exist, the method returns early and the view is never made
    ''' editable.
    ''' </summary>
    Private Sub InicializaciaStlpecMnozstvo()
        Dim lMaska As String
        Dim lEditStlpca As GridColumn

        lMaska = SpolFun.NastavFormatCisla(2)

        lEditStlpca = UPanelGridZoznam.GridView.Columns("Mnozstvo")
        If lEditStlpca Is Nothing Then Exit Sub

        ' BeginUpdate and EndUpdate wrap the column changes so the grid redraws once at the end.
        UPanelGridZoznam.GridControl.BeginUpdate()

        ' The editor name is built from the field name with dots replaced by underscores, so a
        ' field "Mnozstvo" gives "RICE_Mnozstvo".
        RepositoryStlpecMnozstvo.Name = "RICE_" & lEditStlpca.FieldName.Replace(".", "_")
        RepositoryStlpecMnozstvo.Appearance.BackColor = Skin.GetFarbaFocusedControl
        RepositoryStlpecMnozstvo.Mask.EditMask = lMaska
        RepositoryStlpecMnozstvo.Mask.UseMaskAsDisplayFormat = True
        RepositoryStlpecMnozstvo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric

        UPanelGridZoznam.GridControl.RepositoryItems.Add(RepositoryStlpecMnozstvo)

        lEditStlpca.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        lEditStlpca.DisplayFormat.FormatString = lMaska
        lEditStlpca.ColumnEdit = RepositoryStlpecMnozstvo
        lEditStlpca.OptionsColumn.AllowEdit = True
        lEditStlpca.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        lEditStlpca.AppearanceCell.FontStyleDelta = FontStyle.Bold

        ' Editing must be enabled on the whole view, otherwise AllowEdit on the column alone has
        ' no effect. Focusing the column puts the cursor straight on the quantity.
        UPanelGridZoznam.GridView.OptionsBehavior.Editable = True
        UPanelGridZoznam.GridView.FocusedColumn = lEditStlpca

        UPanelGridZoznam.GridControl.EndUpdate()
    End Sub

    ''' <summary>
    ''' Called only after TlacitkoValidacia succeeds. It merges the entry into the grid row with the
    ''' same batch number: the quantity is added, while the dates, texts and UDI are overwritten.
    ''' For example, a row "A" holding 3 plus an entry of 2 for "A" becomes 5.
    ''' </summary>
    Private Sub Pridat()

        Dim lOznSvcCks As tPolozkaSarze = VratPolozkaSarze(BGridLookUpEditComboBoxModeSarza.EditValue.ToString)
        lOznSvcCks.Exspiracia = BDateEditExspiracia.DateTime.Date
        lOznSvcCks.DatumVyroby = BDateEditDatumVyroby.DateTime.Date
        lOznSvcCks.Mnozstvo += Convert.ToDecimal(BCalcEditMnozstvo.EditValue)

        ' Under Zalletec, TlacitkoValidacia has already replaced blank fields with String.Empty,
        ' so ToString here does not meet a Nothing value.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Then
            lOznSvcCks.Text1 = BTextEditPovod.EditValue.ToString
            lOznSvcCks.Text2 = BTextEditZabite.EditValue.ToString
            lOznSvcCks.Text3 = BTextEditRozoberane.EditValue.ToString
        ElseIf AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
            lOznSvcCks.Text1 = BTextEditText1.EditValue.ToString
            lOznSvcCks.Text2 = BTextEditText2.EditValue.ToString
            lOznSvcCks.Text3 = BTextEditText3.EditValue.ToString
            lOznSvcCks.Text4 = BTextEditText4.EditValue.ToString
        End If

        lOznSvcCks.UDI = If(BTextEditUDI.EditValue Is Nothing, String.Empty, BTextEditUDI.EditValue.ToString)

        ' Queued so that the entry fields are cleared, and the remainder recomputed from the
        ' updated grid, after the click handling has finished.
        Me.BeginInvoke(New DelVymazatPrvky(AddressOf VymazatPrvky))

    End Sub

    ''' <summary>
    ''' Deletes every existing batch record of the line in Uow, then writes one record per grid row
    ''' with a non-zero quantity. A row whose quantity is 0 leaves no record. Nothing is committed
    ''' here; that is left to whoever owns Uow.
    ''' </summary>
    Private Sub Ulozit()

        Uow.Delete(Polozka.Sarze)

        For Each lPolozkaSarze As tPolozkaSarze In From x In ZoznamPreGrid Where Not x.Mnozstvo = 0
            Dim lSarza As tPolFsSarza
            lSarza = VratPolFsSarza(lPolozkaSarze)

            lSarza.Exspiracia = lPolozkaSarze.Exspiracia.Date
            lSarza.DatumVyroby = lPolozkaSarze.DatumVyroby.Date
            lSarza.UDI = lPolozkaSarze.UDI

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Or AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
                lSarza.Text1 = lPolozkaSarze.Text1
                lSarza.Text2 = lPolozkaSarze.Text2
                lSarza.Text3 = lPolozkaSarze.Text3
                lSarza.Text4 = lPolozkaSarze.Text4
            End If
            ' Only the quantity field for the current direction is written. With Nedefinovane,
            ' neither Prijem_mj nor Vydaj_mj is set.
            Select Case Pohyb
                Case eTypPohybu.Prijem
                    lSarza.Prijem_mj = lPolozkaSarze.Mnozstvo
                Case eTypPohybu.Vydaj
                    lSarza.Vydaj_mj = lPolozkaSarze.Mnozstvo
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Returns the line's batch record with the same number, or creates one in Uow linked to
    ''' Polozka.
    ''' </summary>
    Private Function VratPolFsSarza(pPolSa As tPolozkaSarze) As tPolFsSarza

        Dim lPolFsSarza As tPolFsSarza = Nothing

        lPolFsSarza = (From sa In Polozka.Sarze.OfType(Of tPolFsSarza)() Where sa.Sarza = pPolSa.Sarza Select sa).FirstOrDefault

        If lPolFsSarza Is Nothing Then
            lPolFsSarza = New tPolFsSarza(Uow)
            lPolFsSarza.PolFS = Polozka
            lPolFsSarza.Sarza = pPolSa.Sarza
        End If

        Return lPolFsSarza
    End Function

    ''' <summary>
    ''' Returns the grid row for the batch number, or adds a new row for it to ZoznamPreGrid, so
    ''' callers always get a row that is already in the grid.
    ''' </summary>
    Private Function VratPolozkaSarze(pSarza As String) As tPolozkaSarze

        Dim lPolozkaSarze As tPolozkaSarze = Nothing

        lPolozkaSarze = (From ps In ZoznamPreGrid Where ps.Sarza = pSarza Select ps).FirstOrDefault

        If lPolozkaSarze Is Nothing Then
            lPolozkaSarze = New tPolozkaSarze(Uow)
            lPolozkaSarze.Sarza = pSarza
            ZoznamPreGrid.Add(lPolozkaSarze)
        End If

        Return lPolozkaSarze

    End Function

    ''' <summary>
    ''' Returns the quantity already entered for the batch in the grid, or 0 when there is no row
    ''' for it.
    ''' </summary>
    Private Function VratPolozkaSarzeUzZadanyStav(pSarza As String) As Decimal

        Dim lStav As Decimal

        Dim lPolozkaSarze As tPolozkaSarze = (From ps In ZoznamPreGrid Where ps.Sarza = pSarza Select ps).FirstOrDefault

        If Not lPolozkaSarze Is Nothing Then
            lStav = lPolozkaSarze.Mnozstvo
        End If

        Return lStav

    End Function

    ''' <summary>
    ''' Fills the issue automatically, earliest expiry first, taking from each batch with positive
    ''' stock until Kusy is used up. For example, Kusy 10 with stocks 4 and 8 in expiry order gives
    ''' rows of 4 and 6, and later batches are skipped. If total stock is below Kusy, every stocked
    ''' batch is taken in full and the rest stays unassigned.
    ''' </summary>
    Private Sub VydajAutomat()

        Dim lPolozkaSarze As tPolozkaSarze
        Dim lMnozstvo As Decimal = Kusy

        Dim lNaVyber As Decimal

        ' The grid is emptied first, so the automatic split replaces the manual entries rather
        ' than adding to them.
        ZoznamPreGrid.RemoveAll()

        'urci vyber kusov a vycisti grid
        For Each lKartaStavSarza As tKartaStavSarza In (From x In Polozka.SkladKarta.StavySarze Where x.Stav12 > 0 Order By x.Exspiracia) 'asc
            If lMnozstvo > 0 Then
                If lKartaStavSarza.Stav12 >= lMnozstvo Then
                    lNaVyber = lMnozstvo
                    lMnozstvo = 0
                Else
                    lNaVyber = lKartaStavSarza.Stav12
                    lMnozstvo -= lNaVyber
                End If

                lPolozkaSarze = New tPolozkaSarze(Uow)
                lPolozkaSarze.Sarza = lKartaStavSarza.Sarza
                lPolozkaSarze.Exspiracia = lKartaStavSarza.Exspiracia
                lPolozkaSarze.DatumVyroby = lKartaStavSarza.DatumVyroby
                lPolozkaSarze.Stav = lKartaStavSarza.Stav12
                lPolozkaSarze.Mnozstvo = lNaVyber
                lPolozkaSarze.UDI = lKartaStavSarza.UDI

                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Or AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
                    lPolozkaSarze.Text1 = lKartaStavSarza.Text1
                    lPolozkaSarze.Text2 = lKartaStavSarza.Text2
                    lPolozkaSarze.Text3 = lKartaStavSarza.Text3
                    lPolozkaSarze.Text4 = lKartaStavSarza.Text4
                End If

                ZoznamPreGrid.Add(lPolozkaSarze)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the card's current Stav12 for the batch, or 0 when the card has no such batch.
    ''' </summary>
    Private Function VratStavNaSarzi(pSarza As String) As Decimal

        Dim lStav As Decimal
        Dim lKartaStavSarza As tKartaStavSarza = (From kss In Polozka.SkladKarta.StavySarze Where kss.Sarza = pSarza Select kss).FirstOrDefault

        If Not lKartaStavSarza Is Nothing Then
            lStav = lKartaStavSarza.Stav12
        End If

        Return lStav
    End Function

    ''' <summary>
    ''' Checks the single entry before Add and returns False after warning the user. The order
    ''' matters: the Dalberel number check and the duplicate check run before the general
    ''' required-value checks.
    ''' </summary>
    Private Function TlacitkoValidacia() As Boolean

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dalberel Then

            Dim lSarzaCislo As Long
            ' Under Dalberel, the batch number must parse as a Long. For example, "00042" passes
            ' and "A1" fails.
            If BGridLookUpEditComboBoxModeSarza.EditValue Is Nothing OrElse Not Long.TryParse(BGridLookUpEditComboBoxModeSarza.EditValue.ToString, lSarzaCislo) Then
                Info.Vystraha("Šarža musí byť číslo!")
                BGridLookUpEditComboBoxModeSarza.Select()

                Return False
            End If

            Dim lZaskrtnut As Boolean

            If Pohyb = eTypPohybu.Prijem Then
                ' For a receipt, a number counts as a duplicate if a batch state with that number
                ' exists anywhere in the database but is not among the batches offered in the
                ' combo.
                lZaskrtnut = (From kss In New XPQuery(Of tKartaStavSarza)(Uow) Where kss.Sarza = BGridLookUpEditComboBoxModeSarza.EditValue.ToString).Any AndAlso
                             Not ZoznamPreCombo.Any(Function(pol) pol.Sarza = BGridLookUpEditComboBoxModeSarza.EditValue.ToString)
            Else
                lZaskrtnut = False
            End If

            If lZaskrtnut Then
                Info.Vystraha($"Šarža ""{BGridLookUpEditComboBoxModeSarza.EditValue.ToString}"" už existuje!")
                Return False
            End If
        End If

        ' Blank Zalletec text fields are normalised to String.Empty, so Pridat can call ToString
        ' on them safely.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Then
            If BTextEditPovod.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(BTextEditPovod.EditValue.ToString) Then
                BTextEditPovod.EditValue = String.Empty
            End If

            If BTextEditZabite.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(BTextEditZabite.EditValue.ToString) Then
                BTextEditZabite.EditValue = String.Empty
            End If

            If BTextEditRozoberane.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(BTextEditRozoberane.EditValue.ToString) Then
                BTextEditRozoberane.EditValue = String.Empty
            End If
        End If

        If Not MaHodnotu(BGridLookUpEditComboBoxModeSarza.EditValue) Then
            Info.Vystraha("Šarža musí byť zadaná!")
            BGridLookUpEditComboBoxModeSarza.Select()
            Return False
        End If

        If Not MaHodnotu(BCalcEditMnozstvo.EditValue) Then
            Info.Vystraha("Množstvo musí byť zadané!")
            BCalcEditMnozstvo.Select()
            Return False
        End If

        ' A quantity of exactly 0 is rejected even when a value is present. Negative quantities
        ' pass.
        If Convert.ToDecimal(BCalcEditMnozstvo.EditValue) = 0 Then
            Info.Vystraha("Množstvo musí byť zadané!")
            BCalcEditMnozstvo.Select()
            Return False
        End If

        ' Under VeldeTro, an issue asks for confirmation in two cases, and answering No cancels
        ' the add.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.VeldeTro Then

            If Pohyb = eTypPohybu.Vydaj Then
                Dim lVydanaPolozka As tPolFsSarza

                Dim lSarza As String = BGridLookUpEditComboBoxModeSarza.EditValue.ToString
                ' Finds the issued batch of this card with the latest expiry, other than the
                ' chosen one, across all issue documents. The user is warned if that batch still
                ' has stock.
                lVydanaPolozka = (From pol In New XPQuery(Of tPolFsSarza)(Uow) Where Konstanty.eTpohVydaje.Contains(pol.PolFS.DokladFS.Tpoh) And pol.PolFS.SkladKarta.Oid = Polozka.SkladKarta.Oid And pol.Sarza <> lSarza Order By pol.Exspiracia Descending).FirstOrDefault

                If Not lVydanaPolozka Is Nothing AndAlso lVydanaPolozka.KartaSarzaStav.Stav12 > 0 Then
                    If Not Info.Yn($"Naposledy vydaná šarža ""{lVydanaPolozka.Sarza}"" má ešte stav {lVydanaPolozka.KartaSarzaStav.Stav12:n2} s exspiráciou {lVydanaPolozka.Exspiracia:d}.", "Pokračovať?") Then
                        Return False
                    End If
                End If

                'kontrola zafinancovania polozky starsieho datumu

                Dim lKartaStavSarza As tKartaStavSarza = (From kss In Polozka.SkladKarta.StavySarze Where kss.Sarza <> lSarza And kss.Stav12 > 0 And kss.Exspiracia < BDateEditExspiracia.DateTime.Date Order By kss.Exspiracia Descending).FirstOrDefault

                If Not lKartaStavSarza Is Nothing Then
                    If Not Info.Yn($"Staršia použitá šarža ""{lKartaStavSarza.Sarza}"" má ešte stav {lKartaStavSarza.Stav12:n2} s exspiráciou {lKartaStavSarza.Exspiracia:d}.", "Pokračovať?") Then
                        Return False
                    End If
                End If
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Caps the typed grid quantity at the row's Stav. For example, Stav 5 with 7 typed stores 5.
    ''' It then refreshes the row and the view.
    ''' </summary>
    Private Sub GridRiadokValidacia(ByVal pSender As Object, ByVal pGridView As GridView)

        Dim lMnozst As Decimal = Convert.ToDecimal(CType(pSender, TextEdit).EditValue)

        Dim lAktualnyObjekt As tPolozkaSarze

        lAktualnyObjekt = CType(pGridView.GetRow(pGridView.FocusedRowHandle), tPolozkaSarze)

        If lAktualnyObjekt Is Nothing Then Exit Sub

        If lMnozst > lAktualnyObjekt.Stav Then
            lMnozst = lAktualnyObjekt.Stav
        End If

        lAktualnyObjekt.Mnozstvo = lMnozst

        pGridView.RefreshRow(pGridView.FocusedRowHandle)
        pGridView.RefreshData()

    End Sub

    ''' <summary>
    ''' Checks the whole split before saving. Unless DoplnatSarzeVE is on, the grid total must equal
    ''' Kusy exactly; for example, Kusy 10 with rows of 4 and 5 is rejected.
    ''' </summary>
    Private Function FormularValidacia() As Boolean

        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DoplnatSarzeVE Then 'Ak je povolené doplňovanie šarží aj počas medziskladového príjmu

            Dim lMnozstvo As Decimal = ZoznamPreGrid.Sum(Function(pol) pol.Mnozstvo)

            If lMnozstvo <> Kusy Then
                Info.Vystraha("Celkové množstvo nie je zhodné s množstvom zadaným na položke dokladu!")
                Return False
            End If

        End If

        ' When negative batch stock is forbidden, each row of an issue on a new document with a
        ' stock movement is compared with the card's current stock. A batch unknown to the card
        ' has stock 0, so any positive quantity on it fails.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazatZaporNaSkladeSarze Then
            If Pohyb = eTypPohybu.Vydaj AndAlso PohybSkladovy AndAlso Polozka.DokladFS.NovyZaznam Then 'Iba pri tvorbe nového dokladu, a pri vydaji na predajke
                For Each lPolozka As tPolozkaSarze In ZoznamPreGrid
                    If lPolozka.Mnozstvo > VratStavNaSarzi(lPolozka.Sarza) Then

                        Info.Vystraha($"Na šarži ""{lPolozka.Sarza}"" je zadané väčšie množstvo ako je okamžitý stav na sklade!")
                        Return False
                    End If
                Next
            End If
        End If

        Return True
    End Function

#Region "Eventy"

    ''' <summary>
    ''' Skipped in the designer and when there is no card. Data setup must come before design setup
    ''' because InicializaciaDesign binds ZoznamPreCombo.
    ''' </summary>
    Private Sub GridSarze_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        If Polozka?.SkladKarta Is Nothing Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()
    End Sub

    ''' <summary>
    ''' Writes the quantity label again once the form is visible.
    ''' </summary>
    Private Sub GridSarze_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode OrElse Polozka?.SkladKarta Is Nothing Then Exit Sub

        SimpleLabelItemPolozkaMnozstvo.Text = $"Množstvo na položke: {Kusy.ToString("n2")}"
    End Sub

    ''' <summary>
    ''' Ctrl+Enter presses OK, and F7 runs auto-issue only while its button is shown. Delete clears
    ''' the batch lookup only while its editor is active, so Delete elsewhere keeps its normal
    ''' meaning.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim lVykonatKlik As Boolean = False

        Select Case keyData
            Case Keys.Escape
                ' Escape closes through OnClosing, so the Dalberel check there can keep the form
                ' open.
                msg = Nothing
                Me.Close()

            Case Keys.Control Or Keys.Enter
                lVykonatKlik = True
                BSimpleButtonOK.PerformClick()

            Case Keys.F7
                If BLayoutControlItemVydajAutomat.ContentVisible Then
                    lVykonatKlik = True
                    BSimpleButtonVydajAutomat.PerformClick()
                End If

            Case Keys.Delete
                If BGridLookUpEditComboBoxModeSarza.IsEditorActive Then
                    BGridLookUpEditComboBoxModeSarza.EditValue = Nothing
                End If

        End Select

        If lVykonatKlik Then
            ' Clearing msg for handled shortcuts keeps the base class from acting on the same key
            ' again.
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' When the batch changes, the dates are taken from the card's matching batch state. For an
    ''' unknown batch, expiry is now plus Trvanlivost days and production is now; for example,
    ''' Trvanlivost 30 gives an expiry 30 days ahead. The date update is queued with BeginInvoke.
    ''' </summary>
    Private Sub BGridLookUpEditComboBoxModeSarza_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditComboBoxModeSarza.EditValueChanged
        Dim lKartaStavSarza As tKartaStavSarza = (From kss In Polozka.SkladKarta.StavySarze Where kss.Sarza = If(BGridLookUpEditComboBoxModeSarza.EditValue Is Nothing, String.Empty, BGridLookUpEditComboBoxModeSarza.EditValue.ToString) Select kss).FirstOrDefault

        If Not lKartaStavSarza Is Nothing Then
            Me.BeginInvoke(New DelAktualizujExspiraciu(AddressOf AktualizujExspiraciu), lKartaStavSarza.Exspiracia, lKartaStavSarza.DatumVyroby)
        Else
            Me.BeginInvoke(New DelAktualizujExspiraciu(AddressOf AktualizujExspiraciu), Now.AddDays(Polozka.SkladKarta.Katalog.Trvanlivost), Now)
        End If

        ' UDI and the text fields follow the chosen batch state and are cleared when there is
        ' none, so values from the previous batch are not carried over.
        If Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.UDI.IsNotEmpty Then
            BTextEditUDI.EditValue = lKartaStavSarza.UDI
        Else
            BTextEditUDI.EditValue = String.Empty
        End If

        BCalcEditMnozstvo.EditValue = Kusy - ZoznamPreGrid.Sum(Function(x) x.Mnozstvo)

        If Me.AplikaciaData.SpolocneAppData.Zalletec Then
            BTextEditPovod.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text1.IsNotEmpty, lKartaStavSarza.Text1, String.Empty)
            BTextEditZabite.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text2.IsNotEmpty, lKartaStavSarza.Text2, String.Empty)
            BTextEditRozoberane.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text3.IsNotEmpty, lKartaStavSarza.Text3, String.Empty)
        ElseIf AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
            BTextEditText1.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text1.IsNotEmpty, lKartaStavSarza.Text1, String.Empty)
            BTextEditText2.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text2.IsNotEmpty, lKartaStavSarza.Text2, String.Empty)
            BTextEditText3.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text3.IsNotEmpty, lKartaStavSarza.Text3, String.Empty)
            BTextEditText4.EditValue = If(Not lKartaStavSarza Is Nothing AndAlso lKartaStavSarza.Text4.IsNotEmpty, lKartaStavSarza.Text4, String.Empty)
        End If
    End Sub

    Private Sub AktualizujUDI(pUDI As Date)
        If pUDI.IsNotEmpty Then
            BTextEditUDI.EditValue = pUDI
        Else
            BTextEditUDI.EditValue = String.Empty
        End If

    End Sub
    ''' <summary>
    ''' An empty date clears the editor instead of showing a default date.
    ''' </summary>
    Private Sub AktualizujExspiraciu(pExspiracia As Date, ByVal pDatumVyroby As Date)
        If pExspiracia.IsNotEmpty Then
            BDateEditExspiracia.EditValue = pExspiracia
        Else
            BDateEditExspiracia.EditValue = Nothing
        End If

        If pDatumVyroby.IsNotEmpty Then
            BDateEditDatumVyroby.EditValue = pDatumVyroby
        Else
            BDateEditDatumVyroby.EditValue = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Resets the entry fields after an add and puts the recomputed remainder, Kusy minus the grid
    ''' total, into the quantity editor.
    ''' </summary>
    Private Sub VymazatPrvky()
        Dim lMnozstvo As Decimal = ZoznamPreGrid.Sum(Function(pol) pol.Mnozstvo)

        BGridLookUpEditComboBoxModeSarza.EditValue = Nothing

        BDateEditExspiracia.DateTime = Date.MinValue
        BDateEditDatumVyroby.DateTime = Date.MinValue
        BCalcEditMnozstvo.EditValue = Kusy - lMnozstvo
        BTextEditUDI.EditValue = String.Empty

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec Or
           AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torbevan Then
            BTextEditPovod.EditValue = String.Empty
            BTextEditZabite.EditValue = String.Empty
            BTextEditRozoberane.EditValue = String.Empty
            BTextEditText4.EditValue = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' After a successful add, focus returns to the batch lookup so the next batch can be entered
    ''' straight away.
    ''' </summary>
    Private Sub BSimpleButtonPridat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridat.Click
        If Not TlacitkoValidacia() Then Exit Sub

        Pridat()

        BGridLookUpEditComboBoxModeSarza.Select()
    End Sub

    ''' <summary>
    ''' Nothing is saved unless the whole split validates. The Close call then passes through
    ''' OnClosing.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click


        If Not FormularValidacia() Then Exit Sub

        Ulozit()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when rows already exist, because VydajAutomat clears them.
    ''' </summary>
    Private Sub BSimpleButtonVydajAutomat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVydajAutomat.Click
        If ZoznamPreGrid.Count > 0 Then
            If Not Info.Yn("Nahradiť zadané šarže/exspirácie automaticky podľa dátumu exspirácie?") Then
                Exit Sub
            End If
        End If

        VydajAutomat()

    End Sub

    Private Sub RepositoryStlpecMnozstvo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryStlpecMnozstvo.Validating
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

    Private Sub NastavLookUpSarze()
        BGridLookUpEditComboBoxModeSarza.EditValue = GenerujSarzu()
    End Sub

    ''' <summary>
    ''' Proposes the next numeric batch number. It takes the largest numeric value among the combo
    ''' batches, the grid rows, every card batch state in the database and every batch on every line
    ''' of the document, adds 1 and pads the result to six digits. For example, 41 gives "000042"
    ''' and 1234567 gives "1234568". Non-numeric numbers are ignored, and if none are numeric the
    ''' result is "000001".
    ''' </summary>
    Private Function GenerujSarzu() As String

        Dim lMaxSarzy As Long

        Dim lZPoloziek As List(Of String) = ZoznamPreCombo.Select(Function(pol) pol.Sarza).ToList
        Dim lMaxPoloziek As Long = If(lZPoloziek.Any, (From sarza In lZPoloziek Where Long.TryParse(sarza, 0) Select Long.Parse(sarza)).DefaultIfEmpty(0).Max, 0)

        Dim lZPoloziekSarze As List(Of String) = ZoznamPreGrid.Select(Function(pol) pol.Sarza).ToList
        Dim lMaxPoloziekSarze As Long = If(lZPoloziekSarze.Any, (From sarza In lZPoloziekSarze Where Long.TryParse(sarza, 0) Select Long.Parse(sarza)).DefaultIfEmpty(0).Max, 0)

        Dim lObjektySarzStav As List(Of String)
        lObjektySarzStav = (From sarzaStav In New XPQuery(Of tKartaStavSarza)(Uow) Select sarzaStav.Sarza).ToList

        For Each lPolFS As tPolFS In Polozka.DokladFS.Polozky.Cast(Of tPolFS)()
            Dim lObjektySarz = (From s As tPolFsSarza In lPolFS.Sarze Select s.Sarza).ToList
            lObjektySarzStav.AddRange(lObjektySarz)

        Next

        Dim lZoznamPoloziekSarze As List(Of String)
        lZoznamPoloziekSarze = (From pol In lObjektySarzStav Select pol).ToList

        Dim lZObjektuSarzStav As Long
        lZObjektuSarzStav = If(lZoznamPoloziekSarze.Any, (From sarza In lZoznamPoloziekSarze Where Long.TryParse(sarza, 0) Select Long.Parse(sarza)).DefaultIfEmpty(0).Max, 0)

        lMaxSarzy = Math.Max(lMaxPoloziek, lMaxPoloziekSarze)
        lMaxSarzy = Math.Max(lMaxSarzy, lZObjektuSarzStav)

        Dim lSarza As String = (lMaxSarzy + 1).ToString.PadLeft(6, "0"c)

        Return lSarza
    End Function
    ''' <summary>
    ''' Only the Edit button added under Dalberel generates a number. Other buttons keep their
    ''' default behaviour.
    ''' </summary>
    Private Sub BGridLookUpEditComboBoxModeSarza_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditComboBoxModeSarza.ButtonClick
        If e.Button.Kind = ButtonPredefines.Edit Then
            NastavLookUpSarze()
        End If
    End Sub

    Protected Overrides Sub OnClosing(e As ComponentModel.CancelEventArgs)

        ' Under Dalberel every close is blocked while FormularValidacia fails, including Escape
        ' and the close after OK.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dalberel Then
            If Not FormularValidacia() Then
                e.Cancel = True
            End If
        End If

        ' The base class still runs and receives the Cancel flag set above.
        MyBase.OnClosing(e)
    End Sub

End Class
End Namespace
