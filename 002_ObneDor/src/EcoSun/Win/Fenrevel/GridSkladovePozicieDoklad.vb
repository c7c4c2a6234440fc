' Lets the user split each item of a stock document across storage positions and writes that split
' back to the item's position records. The upper grid lists the document's items. Focusing an item
' copies its position records into an in-memory list that the user edits. Moving focus away writes
' the list back to the item's records. Every object lives in one unit of work, either the
' document's own or a new one loaded by Oid. This form commits only from the save button, after
' FormularValidacia passes, and the position lookup is rebuilt for each focused item with stock
' levels from the item's card.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridSkladovePozicieDoklad

  ''' <summary>
  ''' Document being edited; its receipt or issue flag decides which quantity field is read and
  ''' written throughout.
  ''' </summary>
  Private ReadOnly Doklad As tDokladFS
  ''' <summary>
  ''' Owns every object loaded or created here; committed only in BSimpleButtonUlozit_Click.
  ''' </summary>
  Private ReadOnly Uow As UnitOfWorkEcoSun
  ''' <summary>
  ''' Items shown in the upper grid, filled once on load by InicializaciaDataPolozky.
  ''' </summary>
  Private PolozkyPreGrid As XPCollectionSun(Of tPolFS)
  ''' <summary>
  ''' Editable position and quantity rows for the focused item only. PolozkaNacitat replaces it on
  ''' each focus change and PolozkaUlozit reads it back, so edits exist only here until focus leaves
  ''' the item or save runs.
  ''' </summary>
  Private ZoznamPreGrid As XPCollectionSun(Of tPolozkaSkladovaPozicia)
  ''' <summary>
  ''' Positions offered by the lookup, replaced for each focused item with that card's stock levels.
  ''' </summary>
  Private ZoznamPreCombo As XPCollectionSun(Of tSkladovaPozicia)
  Private WithEvents RepositoryStlpecMnozstvo As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

  Delegate Sub DelAktualizujExspiraciu(pDatum As Date)
  ''' <summary>
  ''' Used with BeginInvoke so PrvkyDefaultHodnoty runs after the current UI event has finished.
  ''' </summary>
  Delegate Sub DelPrvkyDefaultHodnoty()

#Region "Konstruktor, deskonstruktor"

  Public Sub New()

    'Disable error->enable o chyba viditelnosť:
    '(poradie metódy tu nieje ľahostajné)
    InitializeComponent()

  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin)

    MyBase.New(lAplikaciaWin)

    'Disable error->enable o chyba viditelnosť:
    '(poradie metódy tu nieje ľahostajné)
    InitializeComponent()

  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)

    MyBase.New(lAplikaciaWin, lGridFormParam)

    'Disable error->enable o chyba viditelnosť:
    '(poradie metódy tu nieje ľahostajné)
    InitializeComponent()

  End Sub

  Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pDoklad As tDokladFS)

    MyBase.New(lAplikaciaWin)

    'Disable error->enable o chyba viditelnosť:
    '(poradie metódy tu nieje ľahostajné)
    InitializeComponent()
    Icon = pParentForm.Icon

    Doklad = pDoklad
    ' Reuses the caller's unit of work, so changes made here join any changes the caller still has
    ' pending.
    Uow = DirectCast(pDoklad, XpoEcoSun).Uow

  End Sub

  'Prvé otvorenie formulára
  Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pDokladOid As Guid)

    MyBase.New(lAplikaciaWin)

    'Disable error->enable o chyba viditelnosť:
    '(poradie metódy tu nieje ľahostajné)
    InitializeComponent()
    Icon = pParentForm.Icon
    ' Opens a separate unit of work and reloads the document into it by Oid, so this form's commit
    ' covers only objects in that unit of work.
    Uow = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
    Doklad = Uow.FindObjectByOid(Of tDokladFS)(pDokladOid, False)

  End Sub

#End Region
#Region " Get, Set "

  Private ReadOnly Property Polozka() As tPolFS
    Get
      ' Returns Nothing when no row is focused; callers check for this.
      Return BGridViewPolozky.GetRow(BGridViewPolozky.FocusedRowHandle)
    End Get
  End Property

  Private ReadOnly Property Kusy() As Decimal
    Get
      Dim vPolozka As tPolFS = Polozka
      ' Receipt documents use the receipt quantity and all others use the issue quantity; returns
      ' 0 when no item is focused.
      Return If(vPolozka Is Nothing, 0, If(Doklad.TpohPrijem, vPolozka.Prijem_mj, vPolozka.Vydaj_mj))
    End Get
  End Property

#End Region
#Region "Inicializácie"

  'Vytvorenie dátových objektov
  Private Sub InicializaciaData()

    PolozkyPreGrid = New XPCollectionSun(Of tPolFS)(Uow, False)
    InicializaciaDataPolozky()
    ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSkladovaPozicia)(Uow, False)
    ZoznamPreCombo = New XPCollectionSun(Of tSkladovaPozicia)(Uow, False)

  End Sub

  Private Sub InicializaciaDataPolozky()

    For Each vPolozka As tPolFS In Doklad.Polozky

      ' Items without a card or catalogue cannot hold positions and are skipped.
      If vPolozka.SkladKarta?.Katalog Is Nothing Then Continue For
      ' Items from a store without multiple positions are skipped unless they already carry
      ' position records, so those still show up and FormularValidacia can reject them.
      If Not vPolozka.SkladKarta.Sklad.ViacnasobneSkladovePozicie AndAlso vPolozka.SkladovePozicie.Count = 0 Then Continue For
      PolozkyPreGrid.Add(vPolozka)

    Next

  End Sub

  'Vytvorenie dát pre určité controly
  Private Sub InicializaciaDesign()

    'Nadpis
    Text = $"Skladové pozície dokladu: {Doklad.Tpoh} {Doklad.Cislo}"
    InicializaciaDesignPolozky()
    'Naplnenie dát pre combá
    InicializaciaDesignCombo()
    'Naplnenie dát pre grid
    InicializaciaDesignGrid()

  End Sub

  Private Sub InicializaciaDesignPolozky()

    BGridControlPolozky.DataSource = PolozkyPreGrid

  End Sub



  Private Sub InicializaciaDesignCombo()

    SpolFun.BindXpoGridLookup(BGridLookUpEditXnoPozicia, "Nazov", ZoznamPreCombo, "", New String() {"Nazov", "Stav"}, Nothing, 0, "")
    ' The lookup view lists positions with the most stock first, then by name.
    BGridLookUpEditXnoPozicia.Properties.View.Columns("Stav").SortOrder = ColumnSortOrder.Descending
    BGridLookUpEditXnoPozicia.Properties.View.Columns("Nazov").SortOrder = ColumnSortOrder.Ascending

  End Sub

  Private Sub InicializaciaDesignGrid()

    ' The panel is locked against new rows, edits and double-click, so the only change allowed is
    ' typing in the quantity column set up below.
    UPanelGridZoznam.NechcemOznacX = True
    UPanelGridZoznam.NovyDisabled = True
    UPanelGridZoznam.OpravaDisabled = True
    UPanelGridZoznam.NechcemNovyDvojklik = True
    UPanelGridZoznam.NieBaseGridDvojklik = True
    UPanelGridZoznam.ZobrazitBarNadpis = False
    UPanelGridZoznam.InitAsParent(ZoznamPreGrid, Nothing, AplikaciaWinEcoSun, False, False, Nothing)
    InicializaciaStlpecMnozstvo()

  End Sub

  Private Sub InicializaciaStlpecMnozstvo()

    ' The same format drives both the edit mask and the display format, so typed and shown values
    ' match.
    Dim vFormatMnozstvo As String = SpolFun.NastavFormatCisla(2)
    Dim vStlpec As GridColumn = UPanelGridZoznam.GridView.Columns("Mnozstvo")
    ' If the panel has no Mnozstvo column, nothing is configured and the grid stays read-only.
    If vStlpec Is Nothing Then Return
    ' BeginUpdate and EndUpdate bracket the changes so the grid repaints once.
    UPanelGridZoznam.GridControl.BeginUpdate()
    Me.RepositoryStlpecMnozstvo.Name = "RICE_" & vStlpec.FieldName.Replace(".", "_")
    Me.RepositoryStlpecMnozstvo.Appearance.BackColor = Skin.GetFarbaFocusedControl
    With Me.RepositoryStlpecMnozstvo.Mask
      .EditMask = vFormatMnozstvo
      .UseMaskAsDisplayFormat = True
      .MaskType = MaskType.Numeric
    End With
    UPanelGridZoznam.GridControl.RepositoryItems.Add(Me.RepositoryStlpecMnozstvo)
    With vStlpec
      .DisplayFormat.FormatType = FormatType.Numeric
      .DisplayFormat.FormatString = vFormatMnozstvo
      .ColumnEdit = Me.RepositoryStlpecMnozstvo
      .OptionsColumn.AllowEdit = True
      .AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
      .AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
    End With
    UPanelGridZoznam.GridView.OptionsBehavior.Editable = True
    UPanelGridZoznam.GridView.FocusedColumn = vStlpec
    UPanelGridZoznam.GridControl.EndUpdate()

  End Sub

  Private Sub PolozkaNacitat(pPolozka As tPolFS)

    ' Builds fresh rows from the item's records. For example, a receipt item with records of 5 and
    ' 3 gives two rows holding 5 and 3.
    ZoznamPreGrid = New XPCollectionSun(Of tPolozkaSkladovaPozicia)(Uow, False)

    For Each vPolPozicia As tPolFsSkladovaPozicia In pPolozka.SkladovePozicie

      Dim vPolozkaPozicia As New tPolozkaSkladovaPozicia(Uow)
      With vPolozkaPozicia
        .SkladovaPozicia = vPolPozicia.SkladovaPozicia
        .Stav = vPolPozicia.KartaStavPozicia.Stav12
        .Mnozstvo = If(pPolozka.DokladFS.TpohPrijem, vPolPozicia.Prijem_mj, vPolPozicia.Vydaj_mj)
      End With
      ZoznamPreGrid.Add(vPolozkaPozicia)

    Next

    ' Rebinds the panel to the new list, then focuses and selects its first row.
    UPanelGridZoznam.InitAsParent(ZoznamPreGrid, Nothing, AplikaciaWinEcoSun, False, False, Nothing)
    UPanelGridZoznam.GridView.MoveFirst()
    UPanelGridZoznam.GridView.ClearSelection()
    UPanelGridZoznam.GridView.SelectRow(UPanelGridZoznam.GridView.FocusedRowHandle)


    ' Each position's Stav is overwritten by the matching card state, matched by Oid; positions
    ' with no state on the card keep their own Stav.
    ZoznamPreCombo = New XPCollectionSun(Of tSkladovaPozicia)(Uow)
    Dim vSkladovaPozicia As tSkladovaPozicia

    For Each vStavSkladovejPoziciee In Polozka.SkladKarta.StavySkladovePozicie

      vSkladovaPozicia = ZoznamPreCombo.Where(Function(p) p.Oid = vStavSkladovejPoziciee.SkladovaPozicia.Oid).FirstOrDefault
      If vSkladovaPozicia IsNot Nothing Then vSkladovaPozicia.Stav = vStavSkladovejPoziciee.Stav

    Next

    ZoznamPreCombo.DisplayableProperties = "Nazov;Stav"
    ZoznamPreCombo.DisplayablePropertiesSun = ZoznamPreCombo.DisplayableProperties
    ZoznamPreCombo.Sorting = New SortingCollection(New SortProperty("Stav", DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
    ' Defaults are set after the focus change completes, so Kusy reads the newly focused item.
    Me.BeginInvoke(New DelPrvkyDefaultHodnoty(AddressOf PrvkyDefaultHodnoty))

  End Sub

  ''' <summary>
  ''' Writes the working list back to the item. Records whose position is no longer in the list are
  ''' deleted, matched by reference. Each row with a nonzero quantity then updates its record or
  ''' creates one. For example, records A=5 and B=3 with list A=5 and C=2 leave A=5, delete B and
  ''' create C=2.
  ''' </summary>
  Private Sub PolozkaUlozit(pPolozka As tPolFS)

    Dim vOdstranitPozicia As New List(Of tPolFsSkladovaPozicia)

    For Each vSP As tPolFsSkladovaPozicia In pPolozka.SkladovePozicie

      If Not ZoznamPreGrid.Where(Function(ps) ps.SkladovaPozicia Is vSP.SkladovaPozicia).Select(Function(ps) ps).Any Then vOdstranitPozicia.Add(vSP)

    Next

    ' Deletions run after the loop over SkladovePozicie, so that collection is not changed while
    ' it is being enumerated.
    For vIndex As Integer = 0 To vOdstranitPozicia.Count - 1
      vOdstranitPozicia(vIndex).Delete()
    Next

    Dim vPolPozicia As tPolFsSkladovaPozicia

    For Each vPolozkaPozicia As tPolozkaSkladovaPozicia In ZoznamPreGrid.Where(Function(x) x.Mnozstvo <> 0)
      vPolPozicia = VratPolFsPozicia(pPolozka, vPolozkaPozicia)
      ' When the document is neither a receipt nor an issue, no quantity is written.
      If Doklad.TpohPrijem Then
        vPolPozicia.Prijem_mj = vPolozkaPozicia.Mnozstvo
      ElseIf Doklad.TpohVydaj Then
        vPolPozicia.Vydaj_mj = vPolozkaPozicia.Mnozstvo
      End If
    Next

  End Sub

#End Region

  Private Sub PolozkaGridSkok(pPol As tPolFS)

    ' Maps the item's source index to a row handle. Focusing that handle fires FocusedRowChanged,
    ' which saves the old item and loads this one.
    Dim vIndexObj As Integer = PolozkyPreGrid.BaseIndexOf(pPol)
    Dim vObjectHandle = BGridViewPolozky.GetRowHandle(vIndexObj)
    BGridViewPolozky.ClearSelection()
    BGridViewPolozky.FocusedRowHandle = vObjectHandle
    BGridViewPolozky.SelectRow(vObjectHandle)

  End Sub

#Region "Sarze"

  Private Sub Pridat()

    ' Adds to the row for the chosen position, or to a new one, so entering 3 for a position that
    ' already holds 4 gives 7. Relies on TlacitkoValidacia having checked both editors.
    Dim vPolozkaPozicia As tPolozkaSkladovaPozicia = VratPolozkaPozicia(DirectCast(BGridLookUpEditXnoPozicia.EditValue, tSkladovaPozicia))
    vPolozkaPozicia.Mnozstvo += Convert.ToDecimal(BCalcEditMnozstvo.EditValue)

  End Sub

  Private Function VratPolFsPozicia(pPolozka As tPolFS, pPolPozicia As tPolozkaSkladovaPozicia) As tPolFsSkladovaPozicia

    Dim vPolFsSkladovaPozicia As tPolFsSkladovaPozicia = Nothing

    ' Finds the item's record for the position by reference; when none exists, a new record is
    ' created and linked to the item.
    vPolFsSkladovaPozicia = pPolozka.SkladovePozicie.OfType(Of tPolFsSkladovaPozicia).
      Where(Function(sa) sa.SkladovaPozicia Is pPolPozicia.SkladovaPozicia).
      Select(Function(sa) sa).FirstOrDefault

    If vPolFsSkladovaPozicia Is Nothing Then

      vPolFsSkladovaPozicia = New tPolFsSkladovaPozicia(Uow)
      vPolFsSkladovaPozicia.PolFS = pPolozka
      vPolFsSkladovaPozicia.SkladovaPozicia = pPolPozicia.SkladovaPozicia

    End If

    Return vPolFsSkladovaPozicia

  End Function

  Private Function VratPolozkaPozicia(pPozicia As tSkladovaPozicia) As tPolozkaSkladovaPozicia

    Dim vPolozkaPozicia As tPolozkaSkladovaPozicia = Nothing

    ' Find-or-create on the working list; a new row is added to ZoznamPreGrid so the grid shows it
    ' right away.
    vPolozkaPozicia = ZoznamPreGrid.Where(Function(ps) ps.SkladovaPozicia Is pPozicia).
      Select(Function(ps) ps).FirstOrDefault

    If vPolozkaPozicia Is Nothing Then

      vPolozkaPozicia = New tPolozkaSkladovaPozicia(Uow)
      vPolozkaPozicia.SkladovaPozicia = pPozicia
      ZoznamPreGrid.Add(vPolozkaPozicia)

    End If

    Return vPolozkaPozicia

  End Function

#End Region
#Region "Update cache"

  Private Sub PrvkyDefaultHodnoty()
    ' Prefills the amount still to distribute. For example, Kusy 10 with rows of 4 and 3 proposes
    ' 3, and a surplus gives a negative value.
    Dim vSumaMnozstva As Decimal = ZoznamPreGrid.Select(Function(pol) pol.Mnozstvo).Sum
    BGridLookUpEditXnoPozicia.EditValue = Nothing
    BCalcEditMnozstvo.EditValue = Kusy - vSumaMnozstva
  End Sub

#End Region
#Region "Tlačidlová validácia"

  Private Function TlacitkoValidacia() As Boolean

    ' Requires a position and a nonzero quantity; negative quantities pass. On failure it warns
    ' and focuses the editor at fault.
    If Not DataSpolFun.MaHodnotu(BGridLookUpEditXnoPozicia.EditValue) Then
      Info.Vystraha("Skladová pozícia musí byť zadaná!")
      Me.BGridLookUpEditXnoPozicia.Select()
      Return False
    End If

    If Not DataSpolFun.MaHodnotu(BCalcEditMnozstvo.EditValue) Then
      Info.Vystraha("Množstvo musí byť zadané!")
      Me.BCalcEditMnozstvo.Select()
      Return False
    End If

    If Convert.ToDecimal(BCalcEditMnozstvo.EditValue) = 0 Then
      Info.Vystraha("Množstvo musí byť zadané!")
      Me.BCalcEditMnozstvo.Select()
      Return False
    End If

    Return True

  End Function

#End Region

  Private Function FormularValidacia() As Boolean

    Dim vSuma As Decimal
    Dim vPol As tPolFS
    Dim i As Integer

    ' Checks every data row in the upper grid. On the first failure it jumps to that item, warns
    ' and returns False.
    For i = 0 To BGridViewPolozky.RowCount - 1

      If Not BGridViewPolozky.IsDataRow(i) Then Continue For
      vPol = BGridViewPolozky.GetRow(i)
      If vPol Is Nothing Then Continue For

      ' An item holding positions must belong to a store that allows multiple positions.
      If vPol.SkladovePozicie.Count > 0 AndAlso Not vPol.SkladKarta.Sklad.ViacnasobneSkladovePozicie Then
        PolozkaGridSkok(vPol)
        Info.Vystraha("Karta so zadanou skladovou pozíciou na doklade nemá zapnutú evidenciu viacnásobných skladových pozícií v sklade!")
        Return False
      End If

      If (vPol.SkladKarta.Sklad.ViacnasobneSkladovePozicie) Then
        ' Sums the records in the document's direction. For example, an issue item of 10 with
        ' records 6 and 3 sums to 9 and is rejected.
        vSuma = vPol.SkladovePozicie.OfType(Of tPolFsSkladovaPozicia).Select(Function(sa) New hv(Of Decimal)(If(vPol.DokladFS.TpohPrijem, sa.Prijem_mj, sa.Vydaj_mj))).Sum(Function(x) x.Sumar)
        If vSuma <> If(Doklad.TpohPrijem, vPol.Prijem_mj, vPol.Vydaj_mj) Then
          PolozkaGridSkok(vPol)
          Info.Vystraha("Množstvo zadané na skladových pozíciách nie je zhodné s množstvom zadaným na položke dokladu!")
          Return False
        End If
      End If
    Next

    Return True

  End Function

  Private Sub GridSarzeDoklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' Skipped in the designer. Data is created before design because the design step binds those
    ' collections.
    If Systemove.IsDesignMode Then Return
    InicializaciaData()
    InicializaciaDesign()

  End Sub

#Region "Události"

  Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

    Dim vSpracovane As Boolean = False

    ' Escape closes the form. Ctrl+Enter clicks save and swallows the key. Delete clears the
    ' lookup while its editor is active but is still passed on.
    Select Case keyData

      Case Keys.Escape
        msg = Nothing
        Me.Close()

      Case Keys.Control Or Keys.Enter
        vSpracovane = True
        Me.BSimpleButtonUlozit.PerformClick()

      Case Keys.Delete
        If BGridLookUpEditXnoPozicia.IsEditorActive = True Then BGridLookUpEditXnoPozicia.EditValue = Nothing

    End Select

    If vSpracovane Then msg = Nothing
    Return MyBase.ProcessCmdKey(msg, keyData)

  End Function

  Private Sub BGridLookUpEditXnoPozicia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPozicia.EditValueChanged

    Dim vPozicia As tSkladovaPozicia
    Dim vStavSkladovejPoziciee As tKartaStavPozicia = Nothing
    vPozicia = If(DirectCast(BGridLookUpEditXnoPozicia.EditValue, tSkladovaPozicia), Nothing)
    vStavSkladovejPoziciee = Polozka.SkladKarta.StavySkladovePozicie.Where(Function(kss) kss.SkladovaPozicia Is vPozicia).
      Select(Function(kss) kss).FirstOrDefault

  End Sub

  Private Sub BSimpleButtonPridat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridat.Click

    ' After adding, focus returns to the lookup so the next position can be entered.
    If Not TlacitkoValidacia() Then Return
    Pridat()
    BGridLookUpEditXnoPozicia.Select()

  End Sub

  Private Sub BSimpleButtonUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonUlozit.Click

    ' The focused item's edits exist only in ZoznamPreGrid, so they are written before validation.
    ' If validation fails, nothing is committed and the form stays open.
    If Polozka IsNot Nothing Then PolozkaUlozit(Polozka)
    If Not FormularValidacia() Then Exit Sub
    Doklad.SetModified()
    Uow.CommitChanges()
    Me.Close()

  End Sub

  Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

    Me.Close()

  End Sub

  Private Sub BGridViewPolozky_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles BGridViewPolozky.FocusedRowChanged

    ' The old item is saved before the new one loads, because PolozkaNacitat replaces
    ' ZoznamPreGrid.
    Dim vPolozkaOld As tPolFS = BGridViewPolozky.GetRow(e.PrevFocusedRowHandle)
    Dim vPolozkaNew As tPolFS = BGridViewPolozky.GetRow(e.FocusedRowHandle)

    If vPolozkaOld IsNot Nothing Then PolozkaUlozit(vPolozkaOld)
    If vPolozkaNew IsNot Nothing Then PolozkaNacitat(vPolozkaNew)

  End Sub

  Private Sub BSimpleButtonGridHore_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGridHore.Click

    ' Each navigation button moves focus in the upper grid, which triggers the save and load in
    ' FocusedRowChanged.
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

  Private Sub BGridLookUpEditComboBoxModeSarza_Enter(sender As Object, e As EventArgs)

    ' Deferred so the defaults are set after the editor has taken focus.
    Me.BeginInvoke(New DelPrvkyDefaultHodnoty(AddressOf PrvkyDefaultHodnoty))

  End Sub

  Private Enum eZnamienko

    Nedefinovane
    Plus
    Minus

  End Enum

  Private Enum eMode

    Novy
    Oprava

  End Enum

#End Region

End Class
End Namespace
