' Lets the user split the quantity of one document item across storage positions on the item's
' stock card. The constructor that takes the item reads from the item's document whether the
' movement is a receipt or an issue, and takes the quantity to distribute. On load, positions
' already stored on the item are copied into an editable grid, and a lookup offers positions
' together with the card's stock on each. Rows come from the Add button or from the automatic
' issue proposal. OK checks that they add up to the item's quantity and writes them back as the
' item's position records in the item's own unit of work, with no commit made in this form.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.Skin

Namespace EcoSun.Win.Fenrevel
Public Class GridSkladovePozicie
    Inherits bXtraFormEcoSun
#Region "Tlaciva"
    Public Delegate Sub DelAktualizujExspiraciu(pDatum As Date, pDatumVyroby As Date)
    ''' <summary>
    ''' Matches the signature of VymazatPrvky so that Pridat can post it through BeginInvoke.
    ''' </summary>
    Public Delegate Sub DelVymazatPrvky()
#End Region
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.fenrevel11
#Region "Privatne premenne"
    ''' <summary>
    ''' Declared WithEvents so that its Validating handler below is attached. It becomes the
    ''' in-place editor of the quantity column.
    ''' </summary>
    Private WithEvents RepositoryStlpecMnozstvo As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' The document item being split. Its unit of work, stock card and stored positions are read
    ''' and written directly.
    ''' </summary>
    Private ReadOnly Polozka As tPolFS
    ''' <summary>
    ''' Quantity to distribute, taken from the item's receipt or issue quantity. It stays 0 when the
    ''' item has no document or the document is neither kind.
    ''' </summary>
    Private ReadOnly Kusy As Decimal
    Private ReadOnly Pohyb As eTypPohybu
    ''' <summary>
    ''' Copied from the document's DL flag. FormularValidacia checks stock only when it is set.
    ''' </summary>
    Private ReadOnly PohybSkladovy As Boolean
    Private ReadOnly Znamienko As eZnamienko
    Private ReadOnly Mode As eMode
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Editable rows shown in the grid, one per position. Ulozit copies them back onto the item.
    ''' </summary>
    Private ZoznamPreGrid As XPCollectionSun(Of tPolozkaSkladovaPozicia)
    ''' <summary>
    ''' Positions offered in the lookup. Their Stav is overwritten with the card's stock on each
    ''' position.
    ''' </summary>
    Private ZoznamPreCombo As XPCollectionSun(Of tSkladovaPozicia)
#End Region
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' If the document has both the receipt and the issue flag, the issue branch runs second and
    ''' wins. Pohyb then becomes Vydaj and Kusy the issue quantity. Mode is Novy only when the item
    ''' has no stored positions yet.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pPolozka As tPolFS)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Icon = pParentForm.Icon
        Polozka = pPolozka
        If Polozka?.DokladFS IsNot Nothing Then
            PohybSkladovy = Polozka.DokladFS.DL
            If CType(Polozka.DokladFS, tDokladFenrevelShop).TpohPrijem Then
                Pohyb = eTypPohybu.Prijem
                Kusy = CType(Polozka, tPol).Prijem_mj
            End If
            If CType(Polozka.DokladFS, tDokladFenrevelShop).TpohVydaj Then
                Pohyb = eTypPohybu.Vydaj
                Kusy = CType(Polozka, tPol).Vydaj_mj
            End If
        End If

        Znamienko = If(Kusy >= 0, eZnamienko.Plus, eZnamienko.Minus)

        Mode = If(Polozka.SkladovePozicie.Count = 0, eMode.Novy, eMode.Oprava)
    End Sub

    ''' <summary>
    ''' Builds both collections from the item's unit of work, so that reference comparisons with the
    ''' item's own objects match. For a receipt, the lookup is limited to positions with no
    ''' warehouse or with the card's warehouse; other movements see every position. Stock from the
    ''' card is then copied onto the matching lookup objects. Finally the quantity editor is reset
    ''' to what is still unassigned.
    ''' </summary>
    Private Sub InicializaciaData()
        Dim oFilter As CriteriaOperator = Nothing
        Uow = Polozka.Uow

        ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSkladovaPozicia)(Uow, False)

        InicializaciaDataGrid()

        If Pohyb = eTypPohybu.Prijem Then
            oFilter = CriteriaOperator.Parse(String.Format("IsNull({0}) Or ({1}) = ?", NameOf(tSkladovaPozicia.Sklad), NameOf(tSkladovaPozicia.Sklad)), Polozka.SkladKarta.Sklad.Cislo)
        End If

        ZoznamPreCombo = New XPCollectionSun(Of tSkladovaPozicia)(Uow, oFilter)

        For Each izk As tKartaStavPozicia In Polozka.SkladKarta.StavySkladovePozicie
            Dim iSkladovaPozicia As tSkladovaPozicia = ZoznamPreCombo.Where(Function(p) p.Oid = izk.SkladovaPozicia.Oid).FirstOrDefault
            If iSkladovaPozicia IsNot Nothing Then
                iSkladovaPozicia.Stav = izk.Stav
            End If
        Next

        ZoznamPreCombo.DisplayableProperties = String.Format("{0};{1};{2}", NameOf(tSkladovaPozicia.Nazov), NameOf(tSkladovaPozicia.Sklad), NameOf(tSkladovaPozicia.Stav))
        ZoznamPreCombo.DisplayablePropertiesSun = ZoznamPreCombo.DisplayableProperties
        ' The collection is sorted by stock, then name. The lookup view sets its own column sort
        ' orders in InicializaciaDesignCombo.
        ZoznamPreCombo.Sorting = New SortingCollection(New SortProperty(NameOf(tSkladovaPozicia.Stav), DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty(NameOf(tSkladovaPozicia.Nazov), DevExpress.Xpo.DB.SortingDirection.Ascending))
        BCalcEditMnozstvo.EditValue = Kusy
        VymazatPrvky()
    End Sub

    ''' <summary>
    ''' Turns each stored position record into a grid row. Any movement other than a receipt reads
    ''' the issue quantity, including an undefined one.
    ''' </summary>
    Private Sub InicializaciaDataGrid()
        For Each p As tPolFsSkladovaPozicia In Polozka.SkladovePozicie
            Dim ipPolozka As New tPolozkaSkladovaPozicia(Uow)
            ipPolozka.SkladovaPozicia = p.SkladovaPozicia
            ipPolozka.Stav = p.KartaStavPozicia.Stav12
            ipPolozka.Mnozstvo = If(Pohyb = eTypPohybu.Prijem, p.Prijem_mj, p.Vydaj_mj)
            ZoznamPreGrid.Add(ipPolozka)
        Next
    End Sub

    ''' <summary>
    ''' Adds one row per stock record on the card, carrying that record's Stav12 but no quantity.
    ''' </summary>
    Private Sub InicializaciaDataVydaj()
        For Each p As tKartaStavPozicia In Polozka.SkladKarta.StavySkladovePozicie
            Dim ipPolozka As New tPolozkaSkladovaPozicia(Uow)
            ipPolozka.SkladovaPozicia = p.SkladovaPozicia
            ipPolozka.Stav = p.Stav12
            ZoznamPreGrid.Add(ipPolozka)
        Next
    End Sub
    Private Sub InicializaciaDesign()
        Text = String.Format("Skladové pozície karty: {0}", Polozka.SkladKarta.KatalogCisloNazov)
        SimpleLabelItemPolozkaMnozstvo.Text = String.Format("Množstvo na položke: {0:n2}", Kusy)
        InicializaciaDesignCombo()
        InicializaciaDesignGrid()
        ' The automatic issue button, and with it the F7 shortcut, is shown only for issues.
        BLayoutControlItemVydajAutomat.ContentVisible = Pohyb = eTypPohybu.Vydaj
    End Sub
    Private Sub InicializaciaDesignCombo()
        BindXpoGridLookup(BGridLookUpEditXnoPozicia, NameOf(tSkladovaPozicia.Nazov), ZoznamPreCombo, "", New String() {NameOf(tSkladovaPozicia.Nazov), NameOf(tSkladovaPozicia.Sklad), NameOf(tSkladovaPozicia.Stav)}, Nothing, 0, "")
        ' These orders apply to the lookup's dropdown view and differ from the collection's
        ' ascending stock sort.
        BGridLookUpEditXnoPozicia.Properties.View.Columns(NameOf(tSkladovaPozicia.Stav)).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        BGridLookUpEditXnoPozicia.Properties.View.Columns(NameOf(tSkladovaPozicia.Nazov)).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
    End Sub
    ''' <summary>
    ''' Rows cannot be created or opened from the grid panel itself. They are added only through the
    ''' lookup and the Add button, and quantities are edited in place.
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
    ''' Turns the quantity column into an editable numeric cell with two decimals. If the grid has
    ''' no such column, the grid is left read-only.
    ''' </summary>
    Private Sub InicializaciaStlpecMnozstvo()
        Dim pMask As String = NastavFormatCisla(2)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = UPanelGridZoznam.GridView.Columns(NameOf(tPolozkaSkladovaPozicia.Mnozstvo))
        If col Is Nothing Then
            Exit Sub
        End If
        UPanelGridZoznam.GridControl.BeginUpdate()
        ' For example, field Mnozstvo gives the name RICE_Mnozstvo; dots in a nested field name
        ' become underscores.
        RepositoryStlpecMnozstvo.Name = "RICE_" & col.FieldName.Replace(".", "_")
        RepositoryStlpecMnozstvo.Appearance.BackColor = GetFarbaFocusedControl()
        RepositoryStlpecMnozstvo.Mask.EditMask = pMask
        RepositoryStlpecMnozstvo.Mask.UseMaskAsDisplayFormat = True
        RepositoryStlpecMnozstvo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        UPanelGridZoznam.GridControl.RepositoryItems.Add(RepositoryStlpecMnozstvo)
        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        col.DisplayFormat.FormatString = pMask
        col.ColumnEdit = RepositoryStlpecMnozstvo
        col.OptionsColumn.AllowEdit = True
        col.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        col.AppearanceCell.FontStyleDelta = FontStyle.Bold
        UPanelGridZoznam.GridView.OptionsBehavior.Editable = True
        ' Focuses the quantity column so that typing in a row goes straight into the quantity.
        UPanelGridZoznam.GridView.FocusedColumn = col
        UPanelGridZoznam.GridControl.EndUpdate()
    End Sub

    ''' <summary>
    ''' Choosing a position that already has a row adds to that row instead of creating a second
    ''' one. For example, 4 and then 3 on the same position leave one row with 7. The reset of the
    ''' inputs is posted, so it runs after the click handler has moved focus back to the lookup.
    ''' </summary>
    Private Sub Pridat()
        Dim ipPolozka As tPolozkaSkladovaPozicia = VratPolozkaPozicia(CType(BGridLookUpEditXnoPozicia.EditValue, tSkladovaPozicia))
        ipPolozka.Mnozstvo += Convert.ToDecimal(BCalcEditMnozstvo.EditValue)
        BeginInvoke(New DelVymazatPrvky(AddressOf VymazatPrvky))
    End Sub

    ''' <summary>
    ''' All stored position records of the item are first marked for deletion. Grid rows with a
    ''' nonzero quantity are then written back, so a row set to 0 drops its position. Only the
    ''' quantity field matching the movement is filled.
    ''' </summary>
    Private Sub Ulozit()
        Uow.Delete(Polozka.SkladovePozicie)
        For Each p As tPolozkaSkladovaPozicia In From x As tPolozkaSkladovaPozicia In ZoznamPreGrid Where x.Mnozstvo <> 0
            Dim ipPolozka As tPolFsSkladovaPozicia = VratPolFsPozicia(p)
            Select Case Pohyb
                Case eTypPohybu.Prijem
                    ipPolozka.Prijem_mj = p.Mnozstvo
                Case eTypPohybu.Vydaj
                    ipPolozka.Vydaj_mj = p.Mnozstvo
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Finds the item's record for the same position by reference identity, or creates one linked
    ''' to the item.
    ''' </summary>
    Private Function VratPolFsPozicia(pPolPozicia As tPolozkaSkladovaPozicia) As tPolFsSkladovaPozicia
        Dim ispPolozka As tPolFsSkladovaPozicia = Nothing
        Dim nizoch = From sa As tPolFsSkladovaPozicia In Polozka.SkladovePozicie.OfType(Of tPolFsSkladovaPozicia)() Where sa.SkladovaPozicia Is pPolPozicia.SkladovaPozicia
        ispPolozka = (From sa As tPolFsSkladovaPozicia In nizoch Select sa).FirstOrDefault
        If ispPolozka Is Nothing Then
            ispPolozka = New tPolFsSkladovaPozicia(Uow)
            ispPolozka.PolFS = Polozka
            ispPolozka.SkladovaPozicia = pPolPozicia.SkladovaPozicia
        End If
        Return ispPolozka
    End Function
    ''' <summary>
    ''' Returns the grid row for the position, matched by reference, or adds a new row for it.
    ''' </summary>
    Private Function VratPolozkaPozicia(pPozicia As tSkladovaPozicia) As tPolozkaSkladovaPozicia
        Dim ipPolozka As tPolozkaSkladovaPozicia = Nothing
        Dim iolPozicie = From ps As tPolozkaSkladovaPozicia In ZoznamPreGrid Where ps.SkladovaPozicia Is pPozicia
        ipPolozka = (From ps As tPolozkaSkladovaPozicia In iolPozicie Select ps).FirstOrDefault
        If ipPolozka Is Nothing Then
            ipPolozka = New tPolozkaSkladovaPozicia(Uow)
            ipPolozka.SkladovaPozicia = pPozicia
            ZoznamPreGrid.Add(ipPolozka)
        End If
        Return ipPolozka
    End Function

    ''' <summary>
    ''' Quantity already entered in the grid for the position, or 0 when it has no row.
    ''' </summary>
    Private Function VratPolozkaPoziciaUzZadanyStav(pPozicia As tSkladovaPozicia) As Decimal
        Dim ipStav As Decimal
        Dim iolPozicie = From ps As tPolozkaSkladovaPozicia In ZoznamPreGrid Where ps.SkladovaPozicia Is pPozicia
        Dim ipPolozka As tPolozkaSkladovaPozicia = (From ps As tPolozkaSkladovaPozicia In iolPozicie Select ps).FirstOrDefault
        If ipPolozka IsNot Nothing Then
            ipStav = ipPolozka.Mnozstvo
        End If
        Return ipStav
    End Function
    ''' <summary>
    ''' When the item returns no proposal, the grid is left unchanged. Otherwise every row is
    ''' replaced by the proposed ones.
    ''' </summary>
    Private Sub VydajAutomat()
        Dim xpcModifikovana As XPCollectionSun(Of tPolozkaSkladovaPozicia) = Polozka.VratSkladovePozicieAutomat
        If xpcModifikovana IsNot Nothing Then
            ZoznamPreGrid.RemoveAll()
            ZoznamPreGrid.AddRange(xpcModifikovana)
        End If
    End Sub
    ''' <summary>
    ''' Current stock of the card on the position, or 0 when the card has no record for it.
    ''' </summary>
    Private Function VratStavNaPozicii(pPozicia As tSkladovaPozicia) As Decimal
        Dim ipStav As Decimal
        Dim iolPozicie = From kss As tKartaStavPozicia In Polozka.SkladKarta.StavySkladovePozicie Where kss.SkladovaPozicia Is pPozicia
        Dim ipPolozka As tKartaStavPozicia = (From kss As tKartaStavPozicia In iolPozicie Select kss).FirstOrDefault
        If ipPolozka IsNot Nothing Then
            ipStav = ipPolozka.Stav12
        End If
        Return ipStav
    End Function
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which focuses the field at fault. A
    ''' negative quantity passes; only 0 is rejected.
    ''' </summary>
    Private Function TlacitkoValidacia() As Boolean
        Dim ipUspesna As Boolean
        If Not MaHodnotu(BGridLookUpEditXnoPozicia.EditValue) Then
            Vystraha("Skladová pozícia musí byť zadaná!")
            BGridLookUpEditXnoPozicia.Select()
        ElseIf Not MaHodnotu(BCalcEditMnozstvo.EditValue) Then
            Vystraha("Množstvo musí byť zadané!")
            BCalcEditMnozstvo.Select()
        ElseIf Convert.ToDecimal(BCalcEditMnozstvo.EditValue) = 0 Then
            Vystraha("Množstvo musí byť zadané!")
            BCalcEditMnozstvo.Select()
        Else
            ipUspesna = True
        End If
        Return ipUspesna
    End Function

    ''' <summary>
    ''' Caps the typed quantity at the row's stock before storing it. For example, stock 5 and typed
    ''' 8 stores 5. There is no lower bound. The sender must be a TextEdit.
    ''' </summary>
    Private Sub GridRiadokValidacia(pSender As Object, pGridView As GridView)
        Dim ipMnozstvo As Decimal = Convert.ToDecimal(CType(pSender, DevExpress.XtraEditors.TextEdit).EditValue)
        Dim ipPolozka As tPolozkaSkladovaPozicia = CType(pGridView.GetRow(pGridView.FocusedRowHandle), tPolozkaSkladovaPozicia)
        If ipPolozka Is Nothing Then Exit Sub
        If ipMnozstvo > ipPolozka.Stav Then ipMnozstvo = ipPolozka.Stav
        ipPolozka.Mnozstvo = ipMnozstvo
        pGridView.RefreshRow(pGridView.FocusedRowHandle)
        pGridView.RefreshData()
    End Sub
    ''' <summary>
    ''' The rows must sum exactly to the item's quantity. For example, with 10 on the item, rows 4
    ''' and 5 give 9 and fail. The per-position stock check runs only for a new document whose issue
    ''' moves stock and only when the global setting forbids negative positions. Exit Function then
    ''' returns the default False at the first position that exceeds its stock.
    ''' </summary>
    Private Function FormularValidacia() As Boolean
        Dim ipUspesna As Boolean
        Dim ipSum As Decimal = (From pol As tPolozkaSkladovaPozicia In ZoznamPreGrid Select pol.Mnozstvo).Sum
        If ipSum <> Kusy Then
            Vystraha("Celkové množstvo nie je zhodné s množstvom zadaným na položke dokladu!")
        ElseIf AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazatZaporNaSkladovejPozicii AndAlso Pohyb = eTypPohybu.Vydaj AndAlso PohybSkladovy AndAlso Polozka.DokladFS.NovyZaznam Then
            For Each p As tPolozkaSkladovaPozicia In ZoznamPreGrid
                If p.Mnozstvo > VratStavNaPozicii(p.SkladovaPozicia) Then
                    Vystraha(String.Format("Na pozícii ""{0}"" je zadané väčšie množstvo ako je okamžitý stav na sklade!", p.SkladovaPozicia.Nazov))
                    Exit Function
                End If
            Next
            ipUspesna = True
        Else
            ipUspesna = True
        End If
        Return ipUspesna
    End Function

#Region "Generalne metody"
    ''' <summary>
    ''' Data must be built before design, because design binds the collections that data creates.
    ''' Without a stock card the form stays empty.
    ''' </summary>
    Private Sub GridSarze_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        If Polozka?.SkladKarta Is Nothing Then Exit Sub
        InicializaciaData()
        InicializaciaDesign()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim isHandled As Boolean = False
        Select Case keyData
            Case Keys.Escape
                ' Escape clears the message before passing it to the base class and closes the
                ' form.
                msg = Nothing
                Close()
            Case Keys.Control + Keys.Enter
                isHandled = True
                BSimpleButtonOK.PerformClick()
            Case Keys.F7
                If BLayoutControlItemVydajAutomat.ContentVisible Then
                    isHandled = True
                    BSimpleButtonVydajAutomat.PerformClick()
                End If
            ' Delete clears the lookup but is not marked handled, so the base class still receives
            ' it.
            Case Keys.Delete
                If BGridLookUpEditXnoPozicia.IsEditorActive Then
                    BGridLookUpEditXnoPozicia.EditValue = Nothing
                End If
        End Select
        If isHandled Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BGridLookUpEditXnoPozicia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPozicia.EditValueChanged
        Dim iStavSkladovaPozicia As tKartaStavPozicia = Nothing
        Dim iSkladovaPozicia As tSkladovaPozicia = If(CType(BGridLookUpEditXnoPozicia.EditValue, tSkladovaPozicia), Nothing)
        Dim iolSkladoveStavyPoziciePodlaPozicie = From kss As tKartaStavPozicia In Polozka.SkladKarta.StavySkladovePozicie Where kss.SkladovaPozicia Is iSkladovaPozicia
        iStavSkladovaPozicia = (From kss As tKartaStavPozicia In iolSkladoveStavyPoziciePodlaPozicie Select kss).FirstOrDefault
    End Sub
#End Region

    ''' <summary>
    ''' Sets the quantity editor to what is still unassigned. For example, 10 on the item with rows
    ''' 4 and 3 gives 3. It can go negative when rows exceed the item's quantity.
    ''' </summary>
    Private Sub VymazatPrvky()
        Dim iZadaneMnozstvo As Decimal = (From pol As tPolozkaSkladovaPozicia In ZoznamPreGrid Select pol.Mnozstvo).Sum
        BGridLookUpEditXnoPozicia.EditValue = Nothing
        BCalcEditMnozstvo.EditValue = Kusy - iZadaneMnozstvo
    End Sub
#Region "Vizualne Controly ovladane udalosti"
    Private Sub BSimpleButtonPridat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridat.Click
        If Not TlacitkoValidacia() Then Exit Sub
        Pridat()
        BGridLookUpEditXnoPozicia.Select()
    End Sub
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not FormularValidacia() Then Exit Sub
        Ulozit()
        Close()
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when rows would be replaced.
    ''' </summary>
    Private Sub BSimpleButtonVydajAutomat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVydajAutomat.Click
        If ZoznamPreGrid.Count > 0 Then
            If Not Yn("Nahradiť zadané skladové pozície automaticky?") Then Exit Sub
        End If
        VydajAutomat()
    End Sub
    Private Sub RepositoryStlpecMnozstvo_Validating(sender As Object, e As CancelEventArgs) Handles RepositoryStlpecMnozstvo.Validating
        If Mode = eMode.Novy Then
        End If
    End Sub
#End Region
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    ''' <summary>
    ''' Plus is chosen for a quantity of 0 as well as for positive ones.
    ''' </summary>
    Private Enum eZnamienko
        Nedefinovane = 0
        Plus = 1
        Minus = 2
    End Enum
    ''' <summary>
    ''' Nedefinovane remains when the item has no document or the document sets neither flag.
    ''' </summary>
    Private Enum eTypPohybu
        Nedefinovane = 0
        Prijem = 1
        Vydaj = 2
    End Enum
    Private Enum eMode
        Novy = 0
        Oprava = 1
    End Enum
End Class
End Namespace
