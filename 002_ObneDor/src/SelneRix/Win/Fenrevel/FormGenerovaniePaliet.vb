' Implements a dialog that builds a pallet split for a tDokladVE, shows it in two grids, and lets
' the user adjust it before confirming. Inicializacia and the checkboxes drive ObnovNavrh, which
' creates a fresh PaletySsccNavrh via PaletySsccNavrh.Vytvor. Each manual action (add or remove a
' pallet, edit a quantity, add a product, balance packaging) calls a method on that same Navrh
' object and then ZobrazNavrh to rebind the grids. The Obnovujem flag suppresses event handlers
' while controls are being set from code. On confirmation the dialog closes with OK, and the
' caller reads the result from Navrh.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Fenrevel
Public Class FormGenerovaniePaliet
   Inherits bXtraForm

   ''' <summary>Doklad, k ktorému sa generujú palety. Nastaví sa pri <see cref="Inicializacia"/>.</summary>
   Private Doklad As tDokladVE
   ''' <summary>
   ''' Set while controls are filled from code, so CheckedChanged, CellValueChanged and
   ''' AktualizujTlacidla ignore the events this raises instead of rebuilding or re-entering.
   ''' </summary>
   Private Obnovujem As Boolean
   ''' <summary>
   ''' True after any manual change to the current Navrh, so a rebuild asks before discarding that
   ''' work, and false again after every fresh ObnovNavrh.
   ''' </summary>
   Private RucneUpraveny As Boolean
   ''' <summary>
   ''' Maps a pallet's Poradie to its background colour, so neighbouring pallets alternate in the
   ''' grid, and is rebuilt on every ZobrazNavrh.
   ''' </summary>
   Private FarbyPaliet As New Dictionary(Of Integer, Color)

   ''' <summary>
   ''' Assigned through its backing field _Navrh, and Nothing when creating the proposal failed; the
   ''' caller reads it after the dialog returns OK.
   ''' </summary>
   Public ReadOnly Property Navrh As PaletySsccNavrh

   ''' <summary>
   ''' Designer constructor: Doklad stays Nothing until Inicializacia is called, so ObnovNavrh
   ''' returns at once until then.
   ''' </summary>
   Public Sub New()

      ' Toto volanie vyžaduje Návrhár Windows Form.
      InitializeComponent()

      ' Pridať prípadné inicializačné postupy za volanie InitializeComponent
      AddHandler BGridViewNavrh.ValidatingEditor, AddressOf BGridViewNavrh_ValidatingEditor
   End Sub

   Public Sub New(aplikaciaWin As AplikaciaWin, dokladVE As tDokladVE)
      MyBase.New(aplikaciaWin)

      InitializeComponent()
      ' Runs after InitializeComponent because it sets checkboxes and grids that must already
      ' exist.
      Inicializacia(dokladVE)
      AddHandler BGridViewNavrh.ValidatingEditor, AddressOf BGridViewNavrh_ValidatingEditor
   End Sub

   ''' <summary>Pripraví návrh rozdelenia na palety.</summary>
   Public Sub Inicializacia(dokladVE As tDokladVE)
      Doklad = dokladVE
      Obnovujem = True
      ' The checkbox starts checked in OdlozeneObaly mode, or in KeepSync mode when the document
      ' has no pallet sources. Obnovujem is held true so this assignment does not trigger a
      ' rebuild before the single ObnovNavrh below.
      BCheckEditNepridavatObaly.Checked = PaletySsccSluzba.RezimPaliet(Doklad, Nothing) = PaletySsccSluzba.eRezimPaliet.OdlozeneObaly OrElse
         (PaletySsccSluzba.RezimPaliet(Doklad, Nothing) = PaletySsccSluzba.eRezimPaliet.KeepSync AndAlso PaletySsccSluzba.ZdrojePaliet(Doklad).Count = 0)
      Obnovujem = False
      ObnovNavrh()
   End Sub

   Public Sub ObnovNavrh()
      If Doklad Is Nothing Then Return
      ' Disabled up front, so a failed creation never leaves confirmation enabled for a stale
      ' proposal.
      BSimpleButtonPotvrdit.Enabled = False
      ' The mode is applied before Vytvor, because it can force the packaging checkbox value that
      ' is passed in.
      NastavRezimPaliet()
      Try
         _Navrh = PaletySsccNavrh.Vytvor(Doklad, BCheckEditMiesat.Checked, BCheckEditPrazdne.Checked, BCheckEditNepridavatObaly.Checked)
         ' A freshly generated proposal has no manual edits yet, so the next rebuild does not need
         ' to ask.
         RucneUpraveny = False
         ZobrazNavrh()
      Catch ex As ExceptionValidaciaCommit
         ' On a validation failure both grids are cleared and the message is shown in red, so
         ' nothing from the previous proposal stays visible or confirmable.
         _Navrh = Nothing
         BGridControlNavrh.DataSource = Nothing
         BGridControlBilancia.DataSource = Nothing
         BMemoEditSumar.Text = "Návrh nie je možné vytvoriť."
         BMemoEditSpravy.Text = ex.Message
         BMemoEditSpravy.ToolTip = ex.Message
         BMemoEditSpravy.Properties.Appearance.ForeColor = Color.Firebrick
         AktualizujTlacidla()
      End Try
   End Sub

   ''' <summary>Nastaví dáta riadkov z modelu do UI bez presunutia výberu paliet a riadkov v UI na začiatok.</summary>
   Public Sub ZobrazNavrh()
      ' The Obnovujem check stops recursion when rebinding the grids raises focus or cell events
      ' that would call back here.
      If Navrh Is Nothing OrElse Obnovujem Then Return
      ' The focused pallet number and balance row index are captured before the data sources are
      ' replaced, so the selection can be restored afterwards.
      Dim paleta = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)?.Paleta
      Dim bilancia = BGridViewBilancia.FocusedRowHandle
      Obnovujem = True
      Try
         ' Pallets are sorted by Poradie and coloured by position. For example, Poradie 3, 1, 2
         ' sort to 1, 2, 3 at indexes 0, 1, 2, giving white, grey, white.
         FarbyPaliet = Navrh.Palety.
            OrderBy(Function(p) p.Poradie).
            Select(Function(p, index) New With {.Poradie = p.Poradie, .Farba = If(index Mod 2 = 0, Color.White, Color.FromArgb(242, 242, 242))}).
            ToDictionary(Function(p) p.Poradie, Function(p) p.Farba)
         BGridControlNavrh.DataSource = Navrh.RiadkyPrehladu()
         BGridControlBilancia.DataSource = Navrh.BilanciaVyrobkov()
         If paleta.HasValue Then
            ' Moves focus back to the first row of the previously focused pallet. LocateByValue
            ' gives a negative handle if that pallet no longer exists, and the next line handles
            ' that case.
            BGridViewNavrh.FocusedRowHandle = BGridViewNavrh.LocateByValue("Paleta", paleta.Value)
         End If
         If BGridViewNavrh.FocusedRowHandle < 0 AndAlso BGridViewNavrh.DataRowCount > 0 Then BGridViewNavrh.FocusedRowHandle = 0
         ' The balance row is restored only by index and only while it is still in range, because
         ' that list can shrink after an edit.
         If bilancia >= 0 AndAlso bilancia < BGridViewBilancia.DataRowCount Then BGridViewBilancia.FocusedRowHandle = bilancia
         BMemoEditSumar.Text = $"Na doklade: {Navrh.PocetNaDoklade} paliet"
         ' The count after balancing is shown only when packaging changes are pending.
         If Navrh.PripraveneZmenyObalov().Count > 0 Then BMemoEditSumar.Text &= $" → {Navrh.PocetPoDorovnani} po potvrdení"
         BMemoEditSumar.Text &= $"   |   Nové: {Navrh.NovePalety}   |   S obsahom: {Navrh.NaplnenePalety}"
         BMemoEditSumar.ToolTip = $"Plné: {Navrh.PlnePalety}, neúplné: {Navrh.NeuplnePalety}, zmiešané: {Navrh.ZmiesanePalety}, už existujúce: {Navrh.ExistujucePalety}. Množstvo možno upraviť priamo v tabuľke; nulou vrátite obsah medzi nerozdelené výrobky. Presun na inú paletu umožňuje Pridať výrobok na cieľovej palete."
         lcNepridavatObaly.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
         ZobrazStav()
         BCheckEditMiesat.Enabled = Not BCheckEditPrazdne.Checked
      Finally
         Obnovujem = False
      End Try
      ' Runs after Obnovujem is reset, because AktualizujTlacidla does nothing while the flag is
      ' set.
      BGridViewNavrh.LayoutChanged()
      AktualizujTlacidla()
   End Sub

   Private Sub ZobrazStav()
      Dim spravy As New List(Of String)
      Dim chyby = Navrh.Chyby.Count > 0
      ' Counts distinct pallets, not rows, that have a packaging error. For example, flagged rows
      ' on pallets 2, 2 and 5 give 2.
      Dim docasneObaly = Navrh.RiadkyPrehladu().Where(Function(r) r.ChybaObalu).Select(Function(r) r.Paleta).Distinct().Count()
      If docasneObaly > 0 Then
         spravy.Add($"Chýbajú palety na doklade: {docasneObaly}.")
      ElseIf chyby Then
         spravy.Add(Navrh.Chyby(0))
      End If
      If Navrh.NerozdeleneRiadky > 0 Then
         spravy.Add($"Nerozdelené výrobky: {Navrh.NerozdeleneRiadky}.")
      End If
      If Navrh.PocetPriradeni > 0 Then
         spravy.Add($"Priradenie ručných paliet k DL: {Navrh.PocetPriradeni}.")
      End If
      If Navrh.PodlaVyrobkov AndAlso Navrh.PripraveneZmenyObalov().Count > 0 Then
         spravy.Add("Po potvrdení sa doplnia obaly do dokladu.")
      End If
      ' The informational fallbacks apply only when nothing above produced a message, so exactly
      ' one of them appears.
      If spravy.Count = 0 Then
         ' Messages are recognised by their fixed ending text, so changing that wording in the
         ' proposal class would silently break this count.
         Dim bezSarze = Navrh.Spravy.Where(Function(t) t.EndsWith("šarža na etikete zostane prázdna.", StringComparison.Ordinal)).Count()
         If bezSarze > 0 Then
            spravy.Add($"Výrobky bez určenej šarže: {bezSarze}.")
         ElseIf Navrh.MoznoDorovnat Then
            spravy.Add("Počet paliet možno dorovnať podľa obsahu.")
         Else
            spravy.Add(If(Navrh.MoznoPouzit, "Pripravené na potvrdenie.", "Nie je čo doplniť."))
         End If
      End If
      BMemoEditSpravy.Text = String.Join(" ", spravy)
      BMemoEditSpravy.ToolTip = String.Join(vbCrLf, Navrh.Chyby.Concat(Navrh.Spravy))
      If BMemoEditSpravy.ToolTip.Contains("šarža na etikete") Then
         BMemoEditSpravy.ToolTip &= vbCrLf & "Batch/Lot sa tlačí iba pri jednoznačnej vydávanej šarži položky dodacieho listu. Rozdelenie množstva na palety to neblokuje."
      End If
      ' Colour priority: red for any error, amber for undistributed rows or other messages,
      ' otherwise green.
      BMemoEditSpravy.Properties.Appearance.ForeColor = If(chyby, Color.Firebrick, If(Navrh.NerozdeleneRiadky > 0 OrElse Navrh.Spravy.Count > 0, Color.DarkGoldenrod, Color.DarkGreen))
   End Sub

   Private Sub AktualizujTlacidla()
      If Obnovujem Then Return
      ' The tooltip branches are checked in order (enabled, no proposal, can balance, errors), so
      ' the balancing hint takes precedence over listing an error.
      BSimpleButtonPotvrdit.Enabled = Navrh IsNot Nothing AndAlso Navrh.MoznoPouzit
      If BSimpleButtonPotvrdit.Enabled Then
         BSimpleButtonPotvrdit.ToolTip = "Potvrdiť návrh a vytvoriť alebo doplniť palety."
      ElseIf Navrh Is Nothing Then
         BSimpleButtonPotvrdit.ToolTip = "Návrh nemožno potvrdiť. " & BMemoEditSpravy.Text
      ElseIf Navrh.MoznoDorovnat Then
         BSimpleButtonPotvrdit.ToolTip = "Počet paliet na doklade nezodpovedá návrhu. Najprv kliknite na ""Dorovnať počet paliet na doklade"", potvrďte zmenu a potom potvrďte návrh."
      ElseIf Navrh.Chyby.Count > 0 Then
         BSimpleButtonPotvrdit.ToolTip = "Návrh zatiaľ nemožno potvrdiť: " & Navrh.Chyby(0)
      Else
         BSimpleButtonPotvrdit.ToolTip = "Nie je čo doplniť. Palety a ich obsah sú už vytvorené."
      End If
      BSimpleButtonDorovnat.Enabled = Navrh IsNot Nothing AndAlso Navrh.MoznoDorovnat
      BSimpleButtonPridatPaletu.Enabled = Navrh IsNot Nothing
      Dim vybrany = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      ' Removal needs a row with a quantity; rows without Mnozstvo carry no content to clear.
      BSimpleButtonOdstranit.Enabled = vybrany IsNot Nothing AndAlso vybrany.Mnozstvo.HasValue
      BSimpleButtonOdobratPaletu.Enabled = vybrany IsNot Nothing AndAlso Navrh IsNot Nothing AndAlso Navrh.MoznoOdobratPaletu(vybrany.Paleta)
      ' Adding a product needs a focused pallet row and at least one balance entry left to
      ' distribute.
      BSimpleButtonPridatZostatok.Enabled = vybrany IsNot Nothing AndAlso Navrh IsNot Nothing AndAlso Navrh.BilanciaVyrobkov().Count > 0
   End Sub

   ''' <summary>
   ''' While the confirm button is disabled, its explanatory tooltip is supplied through the layout
   ''' control whenever the mouse is within the button's bounds.
   ''' </summary>
   Private Sub ToolTipControllerNavrh_GetActiveObjectInfo(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipControllerNavrh.GetActiveObjectInfo
      If BSimpleButtonPotvrdit.Enabled OrElse Not BSimpleButtonPotvrdit.Visible Then Return
      If e.SelectedControl Is BLayoutControlNavrh AndAlso BSimpleButtonPotvrdit.Bounds.Contains(e.ControlMousePosition) Then
         e.Info = New ToolTipControlInfo(BSimpleButtonPotvrdit, BSimpleButtonPotvrdit.ToolTip)
      End If
   End Sub

   ''' <summary>
   ''' Overridable so a derived form can replace the yes/no prompt; every discarding or
   ''' document-changing action is gated by its result.
   ''' </summary>
   Protected Overridable Function PotvrdUpozornenie(text As String) As Boolean
      Return Info.Yn(text)
   End Function

   ''' <summary>
   ''' Commits any cell still in edit. Returns False when the editor value is rejected, so button
   ''' handlers stop before acting on an unsaved value.
   ''' </summary>
   Private Function DokonciEditaciu() As Boolean
      If Not BGridViewNavrh.PostEditor() Then Return False
      BGridViewNavrh.CloseEditor()
      Return BGridViewNavrh.UpdateCurrentRow()
   End Function

   ''' <summary>
   ''' The previous Obnovujem value is saved and restored instead of reset to False, because this
   ''' runs inside ObnovNavrh and Shown, and setting Checked here must not start another rebuild.
   ''' </summary>
   Private Sub NastavRezimPaliet()
      If Doklad Is Nothing Then Return
      Dim povodne = Obnovujem : Obnovujem = True
      Try
         Dim rezim = PaletySsccSluzba.RezimPaliet(Doklad, Nothing)
         If rezim = PaletySsccSluzba.eRezimPaliet.OdlozeneObaly Then BCheckEditNepridavatObaly.Checked = True
         If rezim = PaletySsccSluzba.eRezimPaliet.OdlozeneVyrobky Then BCheckEditNepridavatObaly.Checked = False
         ' The checkbox can be edited only when the mode converts to zero; any other mode locks it
         ' and greys the text.
         BCheckEditNepridavatObaly.Properties.ReadOnly = CInt(rezim) <> 0
         BCheckEditNepridavatObaly.Properties.Appearance.ForeColor = If(BCheckEditNepridavatObaly.Properties.ReadOnly, SystemColors.GrayText, SystemColors.ControlText)
         BCheckEditNepridavatObaly.ToolTip = PaletySsccSluzba.PopisRezimuPaliet(rezim)
         lcNepridavatObaly.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      Finally
         Obnovujem = povodne
      End Try
   End Sub

   ''' <summary>
   ''' All three checkboxes feed Vytvor, so any change regenerates the whole proposal.
   ''' </summary>
   Private Sub Nastavenie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditMiesat.CheckedChanged, BCheckEditPrazdne.CheckedChanged, BCheckEditNepridavatObaly.CheckedChanged
      If Obnovujem Then Return
      If RucneUpraveny AndAlso Not PotvrdUpozornenie("Nový automatický návrh zruší ručné úpravy a pripravené dorovnanie obalov. Pokračovať?") Then
         Obnovujem = True
         ' If the user declines, the checkbox is flipped back with Obnovujem set, so the revert
         ' does not fire this handler again.
         CType(sender, DevExpress.XtraEditors.CheckEdit).Checked = Not CType(sender, DevExpress.XtraEditors.CheckEdit).Checked
         Obnovujem = False
         Return
      End If
      ObnovNavrh()
   End Sub

   Private Sub FormGenerovaniePaliet_Shown(sender As Object, e As EventArgs) Handles Me.Shown
      ' Covers the designer constructor path, where no proposal exists yet, and then reapplies the
      ' mode once the form is visible.
      If Navrh Is Nothing Then ObnovNavrh()
      NastavRezimPaliet()
   End Sub

   Private Sub BSimpleButtonObnovit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObnovit.Click
      If RucneUpraveny AndAlso Not PotvrdUpozornenie("Obnovenie návrhu zruší ručné úpravy a pripravené dorovnanie obalov. Pokračovať?") Then Return
      ObnovNavrh()
   End Sub

   Private Sub BSimpleButtonDorovnat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDorovnat.Click
      ' The proposal is modified only in memory; the document is changed only when the proposal is
      ' confirmed.
      If Not DokonciEditaciu() OrElse Navrh Is Nothing OrElse Not Navrh.MoznoDorovnat Then Return
      Dim zmeny = String.Join(vbCrLf, Navrh.ZmenyNaDorovnanie())
      If Not PotvrdUpozornenie($"Počet paliet na doklade nezodpovedá rozdelenému obsahu.{vbCrLf}{zmeny}{vbCrLf}{vbCrLf}Naozaj chcete upraviť množstvo obalových položiek na doklade? Zmena môže ovplyvniť skladový výdaj aj cenu dokladu. Uloží sa až tlačidlom Potvrdiť návrh.") Then Return
      Try
         Navrh.DorovnajPoctyObalov()
         ' Balancing counts as a manual edit, so a later rebuild warns that the prepared packaging
         ' changes will be lost.
         RucneUpraveny = True
         ZobrazNavrh()
      Catch ex As ExceptionValidaciaCommit
         Info.Vystraha(ex.Message)
      End Try
   End Sub

   Private Sub BSimpleButtonPridatPaletu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatPaletu.Click
      If Not DokonciEditaciu() OrElse Navrh Is Nothing Then Return
      Try
         ' Passes the focused row's pallet, or 0 when no row is focused.
         Navrh.PridajPaletu(If(TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)?.Paleta, 0))
         RucneUpraveny = True
         ZobrazNavrh()
         ' Focuses the last grid row, where the newly added pallet is expected to appear.
         BGridViewNavrh.FocusedRowHandle = BGridViewNavrh.DataRowCount - 1
      Catch ex As ExceptionValidaciaCommit
         Info.Vystraha(ex.Message)
      End Try
   End Sub

   Private Sub BSimpleButtonOdobratPaletu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdobratPaletu.Click
      If Not DokonciEditaciu() OrElse Navrh Is Nothing Then Return
      Dim vybrany = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      If vybrany Is Nothing OrElse Not Navrh.MoznoOdobratPaletu(vybrany.Paleta) Then Return
      ' Single requires exactly one pallet with that Poradie and throws otherwise.
      Dim paleta = Navrh.Palety.Single(Function(p) p.Poradie = vybrany.Paleta)
      ' The prompt appears only for pallets with content; an empty pallet is removed without
      ' asking.
      If paleta.Obsah.Count > 0 AndAlso Not PotvrdUpozornenie($"Odobrať paletu {vybrany.Paleta}? Jej výrobky sa vrátia medzi nerozdelené. Množstvo obalov na doklade sa tým nemení.") Then Return
      Navrh.OdoberPaletu(vybrany.Paleta)
      RucneUpraveny = True
      ZobrazNavrh()
   End Sub

   Private Sub BSimpleButtonPridatZostatok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatZostatok.Click
      If Not DokonciEditaciu() OrElse Navrh Is Nothing Then Return
      Dim vybranaPaleta = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      If vybranaPaleta Is Nothing Then Return
      ' Uses the application-aware constructor only when this form has an AplikaciaWin.
      Using okno = If(AplikaciaWin Is Nothing, New FormVyrobokPalety(), New FormVyrobokPalety(AplikaciaWin))
         ' The focused balance row, possibly Nothing, preselects which product to add.
         okno.Inicializacia(Navrh, vybranaPaleta.Paleta, TryCast(BGridViewBilancia.GetFocusedRow(), PaletySsccNavrh.Bilancia))
         ' Leaving on anything but OK keeps the proposal unchanged and disposes the dialog through
         ' Using.
         If ZobrazPridanieVyrobku(okno) <> DialogResult.OK Then Return
         RucneUpraveny = True
         ZobrazNavrh()
      End Using
   End Sub

   ''' <summary>Zobrazí dialóg určený na pridanie výrobku k navrhovanej palete.</summary>
   Protected Overridable Function ZobrazPridanieVyrobku(okno As FormVyrobokPalety) As DialogResult
      Return okno.ShowDialog(Me)
   End Function

   Private Sub BSimpleButtonOdstranit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdstranit.Click
      If Not DokonciEditaciu() OrElse Navrh Is Nothing Then Return
      Dim vybrany = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      If vybrany Is Nothing OrElse Not vybrany.Mnozstvo.HasValue Then Return
      ' Setting the quantity to zero returns the row's content to the undistributed products
      ' instead of deleting it.
      Navrh.UpravRiadok(vybrany, vybrany.Paleta, Decimal.Zero)
      RucneUpraveny = True
      ZobrazNavrh()
   End Sub

   Private Sub BGridViewNavrh_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles BGridViewNavrh.ShowingEditor
      Dim r = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      ' Only the quantity cell of rows that hold a quantity can be edited.
      e.Cancel = r Is Nothing OrElse Not r.Mnozstvo.HasValue OrElse BGridViewNavrh.FocusedColumn IsNot colMnozstvo
   End Sub

   Private Sub BGridViewNavrh_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BGridViewNavrh.CellValueChanged
      If Obnovujem OrElse Navrh Is Nothing OrElse (e.Column IsNot colPaleta AndAlso e.Column IsNot colMnozstvo) Then Return
      Dim r = TryCast(BGridViewNavrh.GetRow(e.RowHandle), PaletySsccNavrh.Riadok)
      If r Is Nothing Then Return
      Try
         ' A cleared quantity becomes 0, which returns the content to undistributed. ZobrazNavrh
         ' runs even after a rejected edit, so the grid shows the model's values again.
         Navrh.UpravRiadok(r, r.Paleta, r.Mnozstvo.GetValueOrDefault())
         RucneUpraveny = True
      Catch ex As ExceptionValidaciaCommit
         Info.Vystraha(ex.Message)
      End Try
      ZobrazNavrh()
   End Sub

   Private Sub BGridViewNavrh_CellMerge(sender As Object, e As CellMergeEventArgs) Handles BGridViewNavrh.CellMerge
      Dim r1 = TryCast(BGridViewNavrh.GetRow(e.RowHandle1), PaletySsccNavrh.Riadok)
      Dim r2 = TryCast(BGridViewNavrh.GetRow(e.RowHandle2), PaletySsccNavrh.Riadok)
      ' Pallet-level columns are merged across consecutive rows of the same pallet; product
      ' columns stay separate.
      e.Merge = r1 IsNot Nothing AndAlso r2 IsNot Nothing AndAlso r1.Paleta = r2.Paleta AndAlso (e.Column Is colPaleta OrElse e.Column Is colStav OrElse e.Column Is colObal OrElse e.Column Is colVyuzitie)
      e.Handled = True
   End Sub

   ''' <summary>
   ''' Both grids are repainted because the RowStyle handlers colour rows by the current focus.
   ''' </summary>
   Private Sub Vyber_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BGridViewNavrh.FocusedRowChanged, BGridViewBilancia.FocusedRowChanged
      AktualizujTlacidla()
      BGridControlNavrh.Invalidate()
      BGridControlBilancia.Invalidate()
   End Sub

   Private Sub BGridViewNavrh_RowStyle(sender As Object, e As RowStyleEventArgs) Handles BGridViewNavrh.RowStyle
      Dim riadok = TryCast(BGridViewNavrh.GetRow(e.RowHandle), PaletySsccNavrh.Riadok)
      If riadok Is Nothing Then Return
      Dim vybrany = TryCast(BGridViewNavrh.GetFocusedRow(), PaletySsccNavrh.Riadok)
      ' Every row of the focused pallet gets the highlight colour; other rows use their pallet's
      ' alternating colour, or white if the pallet is unknown.
      e.Appearance.BackColor = If(vybrany IsNot Nothing AndAlso vybrany.Paleta = riadok.Paleta,
         Color.FromArgb(221, 235, 247),
         If(FarbyPaliet.ContainsKey(riadok.Paleta), FarbyPaliet(riadok.Paleta), Color.White))
      e.Appearance.ForeColor = If(riadok.ChybaObalu, Color.Firebrick, Color.Black)
      e.Appearance.Options.UseBackColor = True
      e.Appearance.Options.UseForeColor = True
      e.HighPriority = True
   End Sub

   Private Sub BGridViewBilancia_RowStyle(sender As Object, e As RowStyleEventArgs) Handles BGridViewBilancia.RowStyle
      ' Negative handles, such as group or new-item rows, keep their default look.
      If e.RowHandle < 0 Then Return
      e.Appearance.BackColor = If(e.RowHandle = BGridViewBilancia.FocusedRowHandle, Color.FromArgb(221, 235, 247), Color.White)
      e.Appearance.ForeColor = Color.Black
      e.Appearance.Options.UseBackColor = True
      e.Appearance.Options.UseForeColor = True
      e.HighPriority = True
   End Sub

   Private Sub ToolTipControllerNavrh_BeforeShow(sender As Object, e As ToolTipControllerShowEventArgs) Handles ToolTipControllerNavrh.BeforeShow
      e.AutoHide = False
   End Sub

   ''' <summary>
   ''' OverNavrh can throw a validation error, which is shown as a warning; MoznoPouzit is checked
   ''' again afterwards, because validation can leave the proposal unusable.
   ''' </summary>
   Private Sub BSimpleButtonPotvrdit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPotvrdit.Click
      If Not DokonciEditaciu() OrElse Navrh Is Nothing Then Return
      Try
         Navrh.OverNavrh()
         If Not Navrh.MoznoPouzit Then Return
         Dim otazky As New List(Of String)
         ' All side effects are gathered into one prompt, so the user confirms once; with no side
         ' effects, the dialog closes without asking.
         If Navrh.NerozdeleneRiadky > 0 OrElse BCheckEditPrazdne.Checked Then
            otazky.Add("Časť obsahu bude potrebné doplniť ručne. Nerozdelené množstvá sú uvedené v dolnej tabuľke.")
         End If
         If Navrh.PripraveneZmenyObalov().Count > 0 Then
            otazky.Add(If(Navrh.PodlaVyrobkov, "Do dokladu sa doplnia obaly so skladovým výdajom a príslušnou cenou:", "Na doklade sa upraví aj množstvo obalových položiek:") & vbCrLf & String.Join(vbCrLf, Navrh.PripraveneZmenyObalov()))
         End If
         If Navrh.PocetPriradeni > 0 Then
            otazky.Add($"Ručné palety ({Navrh.PocetPriradeni}) sa priradia k jednoznačným obalovým položkám DL. Už sa nebudú počítať ako ďalšie samostatné palety.")
         End If
         If otazky.Count > 0 AndAlso Not PotvrdUpozornenie(String.Join(vbCrLf & vbCrLf, otazky) & vbCrLf & vbCrLf & "Naozaj chcete potvrdiť návrh?") Then Return
         ' Setting OK before Close signals the caller to read Navrh and apply it.
         DialogResult = DialogResult.OK
         Close()
      Catch ex As ExceptionValidaciaCommit
         Info.Vystraha(ex.Message)
      End Try
   End Sub

End Class
End Namespace
