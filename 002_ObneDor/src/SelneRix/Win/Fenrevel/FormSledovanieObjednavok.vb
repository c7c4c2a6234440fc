' Shows orders as tiles on a Kanban board, with one column per order status read from a
' semicolon-separated setting, and saves a new status when a tile is dropped into another column.
' All reads and writes go through one unit of work created in InitKanban. The Load handler binds
' the order collection to it, and RefreshData reloads that collection after each edit and every
' five minutes. When the Roofing flag is on, the form also tracks a storage position for each
' order: it adds a position field to the tiles, asks for a position when a tile is dragged into
' "Balenie", and reads positions typed by a fast keyboard-wedge scanner. Option Compare Text makes
' VB "=" string comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Drawing.Printing

Namespace SelneRix.Win.Fenrevel
Public Class FormSledovanieObjednavok
    Inherits bXtraForm

    Private Const ukoncena As String = "Ukončená"
    Private Const odkladaciaPoziciaMember As String = "OdkladaciaPozicia"
    Private Const stavBalenie As String = "Balenie"
    Private Const stavNaOdoslanie As String = "Na odoslanie"
    ''' <summary>
    ''' Keystrokes more than 150 ms apart are treated as typed by hand, so the scanner buffer
    ''' restarts. A scanner sends a whole code much faster than that.
    ''' </summary>
    Private Const maxIntervalSkenovaniaMs As Double = 150

    ''' <summary>
    ''' Five-minute auto-refresh timer. It is created once in the Load handler and released in
    ''' FormClosed.
    ''' </summary>
    Private refreshTimer As Timer
    ''' <summary>
    ''' Single unit of work shared by the collection, all dialogs opened from tiles, and every
    ''' CommitChanges in this form.
    ''' </summary>
    Private uow As UnitOfWorkSelneRix
    Private ZoznamObjednavok As XPCollectionSun
    ''' <summary>
    ''' Tile being dragged. ItemDrag sets it, BeforeItemDrop sets it again, and ItemDrop reads it.
    ''' </summary>
    Private dragObj As tDokladODPFV
    ''' <summary>
    ''' Position entered in BeforeItemDrop for a move into "Balenie". It is read by the ItemDrop
    ''' that follows and cleared at the start of every drop and after the commit.
    ''' </summary>
    Private poziciaRucnehoPresunuDoBalenia As String
    Private ReadOnly skenerBuffer As New System.Text.StringBuilder()
    ''' <summary>
    ''' Starts as Date.MinValue, so the first scanned character never clears the buffer.
    ''' </summary>
    Private poslednyZnakSkenera As DateTime

    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            ' Cast of the base form's application data to the SelneRix-specific type, used to
            ' reach the Roofing flag and the settings.
            Return CType(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' Builds only the components. The Kanban setup and the unit of work are created in the
    ''' constructor that takes the application object.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        InitializeComponent()
        InitKanban()
    End Sub

    Private Sub InitKanban()
        TileView1.OptionsTiles.LayoutMode = TileViewLayoutMode.Kanban
        TileView1.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        TileView1.OptionsKanban.ShowGroupBackground = DevExpress.Utils.DefaultBoolean.True
        TileView1.OptionsTiles.IndentBetweenGroups = 20

        ' Created before the position column is set up, because that setup reads class metadata
        ' from this unit of work.
        uow = New UnitOfWorkSelneRix(AplikaciaData)

        ' With KeyPreview on, the form's KeyPress handler sees scanner keystrokes before the
        ' focused control does. Turning the Roofing flag off disables scanning entirely.
        Me.KeyPreview = ADE.SpolocneAppDataSelneRix.Roofing

        InicializujOdkladaciuPoziciuNaDlazdiciach()

        ' Each status name in the notification-template setting must exist as a tStavOD row.
        ' ItemDrop finds a status by its Popis, and missing rows are created here with one commit
        ' each.
        If uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.SablonaNotifikacieNazov.IsNotEmpty Then
            ' Rozdelím všetky možné statusy pri uloženi bodkočiarkou
            Dim sablonaNazvy() As String = uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.SablonaNotifikacieNazov.Split(CChar(";"))

            ' Vyberiem status podla šablona
            For Each krq As String In sablonaNazvy

                Dim Exist As Boolean = uow.Query(Of tStavOD).Any(Function(x) x.Popis = krq)

                If Not Exist Then
                    Dim StavOD As tStavOD = New tStavOD(uow) With {.Popis = krq}
                    uow.CommitChanges()
                End If
            Next

            ' "Ukončená" is always ensured as a status because UkoncitObjednavku assigns it. It is
            ' not added as a board column, since only the template names become groups.
            Dim ExistUkoncena As Boolean = uow.Query(Of tStavOD).Any(Function(x) x.Popis = ukoncena)

            If Not ExistUkoncena Then
                Dim StavOD As tStavOD = New tStavOD(uow) With {.Popis = ukoncena}
                uow.CommitChanges()
            End If

            ' Pridam grupy
            For Each stav As String In sablonaNazvy
                ' Groups follow the order in the setting. For example, "Nová;Balenie;Na odoslanie"
                ' gives three columns left to right.
                TileView1.OptionsKanban.Groups.Add(New KanbanGroup() With {.GroupValue = stav})
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds a position row to the tile template only when Roofing is on and the persistent class
    ''' really has the OdkladaciaPozicia member. Without this check the column binding would point
    ''' at a field that does not exist.
    ''' </summary>
    Private Sub InicializujOdkladaciuPoziciuNaDlazdiciach()
        If Not ADE.SpolocneAppDataSelneRix.Roofing Then
            Return
        End If

        If uow.GetClassInfo(GetType(tDokladODPFV)).FindMember(odkladaciaPoziciaMember) Is Nothing Then
            Return
        End If

        Dim pozicieColumn As TileViewColumn = New TileViewColumn() With {
            .Caption = "Pozícia",
            .FieldName = odkladaciaPoziciaMember,
            .Name = "tvcOdkladaciaPozicia",
            .Visible = True,
            .VisibleIndex = TileView1.Columns.Count
        }
        TileView1.Columns.Add(pozicieColumn)

        Dim pozicieRowDefinition As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        ' 23 is also added to the tile height below, so the extra row does not squeeze the other
        ' rows.
        pozicieRowDefinition.Length.Value = 23.0R
        TileView1.TileRows.Add(pozicieRowDefinition)

        ' The note element moves down to row 6 so the new position element can take row 5.
        For Each item As TileViewItemElement In TileView1.TileTemplate
            If item.Column Is tvPoznamka Then
                item.RowIndex = 6
                Exit For
            End If
        Next

        Dim pozicieItem As New TileViewItemElement() With {
            .Column = pozicieColumn,
            .RowIndex = 5,
            .Text = odkladaciaPoziciaMember,
            .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        }
        ' Added at the end of the template, so the element indexes 4, 6 and 7 used in
        ' ItemCustomize keep pointing at the same elements.
        TileView1.TileTemplate.Add(pozicieItem)

        Dim itemSize As Size = TileView1.OptionsTiles.ItemSize
        ' For example, a 300×200 tile becomes 300×223.
        TileView1.OptionsTiles.ItemSize = New Size(itemSize.Width, itemSize.Height + 23)
    End Sub

    Private Sub GridODPFV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Return
        End If

        Me.Text = "Sledovanie objednávok " & uow.AplikaciaDataSelneRix.Rok

        ' The collection loads tDokladODPFV records filtered by document type. A Nothing criteria
        ' means no type filter.
        ZoznamObjednavok = New XPCollectionSun(uow, GetType(tDokladODPFV), DajCriteriaTypovDokladov)

        GridControl1.DataSource = ZoznamObjednavok

        InitRefreshTimer()
    End Sub

    ''' <summary>
    ''' Builds the document-type filter from the IcoPelvinoCZ setting. It returns Nothing when the
    ''' setting is empty.
    ''' </summary>
    Private Function DajCriteriaTypovDokladov() As DevExpress.Data.Filtering.CriteriaOperator
        Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        If uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.IcoPelvinoCZ.IsNotEmpty Then
            Dim patternKody As String = uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.IcoPelvinoCZ

            ' Tento grid ročne spravuje viacero typov dokladov.
            ' Pokiaľ má byť pre tento rok aktívny iba jeden z nich, treba v číselníku dokladov
            ' mať iba ten v danom roku aktívny a v nastaveniach GlFenrevel môže byť špecifikovaný
            ' tak, že budú typy oddelené bodkočiarkou. Ak aktívny je práve jeden z nich, v kódoch dokladov
            ' by teda mal byť iba tento a všetky ostatné v číselníku, ak ich treba evidovať do predošlých
            ' rokov, by mali byť neaktívne.
            If ADE.SpolocneAppDataSelneRix.Roofing AndAlso
                patternKody.Contains(";") AndAlso
                uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", patternKody)) Is Nothing Then

                Dim kody() As String = patternKody.Split(";"c)
                ' Trims each code, drops empty ones and removes duplicates. For example, "A; B;;A"
                ' becomes {"A","B"}.
                Dim arrKody() As String = (From kod As String In kody
                                           Select trimKod = kod.Trim()
                                           Where trimKod.Length > 0).Distinct().ToArray()

                criteria = New InOperator("Typ.Kod", arrKody)
            Else
                ' Single code, or a list used while Roofing is off: an exact match on Typ.Kod.
                criteria = CriteriaOperator.Parse("Typ.Kod = ?", patternKody)
            End If
        End If

        Return criteria
    End Function

    Private Sub InitRefreshTimer()
        ' Guards against a second timer if the Load handler runs again.
        If refreshTimer IsNot Nothing Then
            Return
        End If

        refreshTimer = New Timer() With {
            .Interval = 5 * 60 * 1000
        }
        AddHandler refreshTimer.Tick, AddressOf RefreshTimer_Tick
        refreshTimer.Start()
    End Sub

    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs)
        RefreshData()
    End Sub

    Private Sub TileView1_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles TileView1.ContextButtonClick
        ' Each context button's Tag holds its action number. Here 0 is note, 1 is items, 2 is
        ' finish, 3 is label print and 4 is transport.
        Dim action As Integer = CType(e.Item.Tag, Object).ToString.ToInteger
        Dim tileViewItem As TileViewItem = CType(e.DataItem, TileViewItem)
        Dim odpfv As tDokladODPFV = CType(TileView1.GetRow(tileViewItem.RowHandle), tDokladODPFV)

        Select Case action
            Case 0
                EditPoznamka(CType(e.DataItem, TileViewItem))

            Case 1
                EditPolozky(CType(e.DataItem, TileViewItem))

            Case 2
                UkoncitObjednavku(e)

            Case 3
                TlacitStitok(odpfv)

            Case 4
                ZadajPrepravu(odpfv)
        End Select

    End Sub

    ''' <summary>
    ''' Marks the order as done in both status fields and commits. RefreshData then reloads it from
    ''' the database so the tile moves out of its column.
    ''' </summary>
    Private Sub UkoncitObjednavku(ByVal e As DevExpress.Utils.ContextItemClickEventArgs)
        If Info.Yn("Ukončiť objednávku?") Then
            Dim odpfv As tDokladODPFV = CType(TileView1.GetRow(CType(e.DataItem, TileViewItem).RowHandle), tDokladODPFV)
            odpfv.StavOBJ = tDokladOPF.eStavObjednavky.Vybavena
            ' Looks up the status row by description. InitKanban ensures it exists whenever the
            ' template setting is non-empty; otherwise FirstOrDefault may give Nothing.
            odpfv.StavOD = (From u In uow.Query(Of tStavOD)() Where u.Popis = ukoncena).FirstOrDefault
            ' Application logic is switched off on the object before committing, so only the
            ' changed fields are saved.
            odpfv.AplikacnaLogikaVypnuta = True

            Info.Cakaj(True, "Ukladám zmeny...")
            uow.CommitChanges()

            Info.Cakaj(True, "Obnovujem dlaždice...")

            RefreshData()

            Info.Cakaj(False, "Pracujem")
        End If
    End Sub

    Private Sub EditPolozky(ByVal item As TileViewItem)
        Dim obj As tDokladODPFV = CType(TileView1.GetRow(item.RowHandle), tDokladODPFV)
        EditPolozky(obj)
    End Sub

    ''' <summary>
    ''' Opens the bulk quantity dialog on the shared unit of work. Changes are committed only when
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub EditPolozky(ByVal obj As tDokladODPFV)
        If obj Is Nothing Then
            Return
        End If

        Dim grid As New GridHromadZmenaMnozstvo(AplikaciaWin, uow, obj, eRezimHzPol.TagNum1, Nothing)

        If grid.ShowDialog = DialogResult.OK Then
            ' Application logic is switched off on every item and on the order, so the commit
            ' stores the edited quantities as entered.
            For Each pol As tPolOPF In obj.Polozky
                pol.AplikacnaLogikaVypnuta = True
            Next
            obj.AplikacnaLogikaVypnuta = True
            Info.Cakaj(True, "Ukladám zmeny...")
            uow.CommitChanges()

            obj.AplikacnaLogikaVypnuta = False
            Info.Cakaj(True, "Obnovujem dlaždice...")

            RefreshData()

            Info.Cakaj(False, "Pracujem")
        End If
    End Sub

    ''' <summary>
    ''' Collects scanner keystrokes into skenerBuffer and processes the buffer on Enter. Characters
    ''' from the scanner are marked handled so they do not reach the focused control.
    ''' </summary>
    Private Sub FormSledovanieObjednavok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Not ADE.SpolocneAppDataSelneRix.Roofing Then
            Return
        End If

        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True

            ' For example, a scanner sending "P01" plus Enter within about 30 ms yields "P01"
            ' here, and the buffer is emptied for the next scan.
            Dim pozicia As String = skenerBuffer.ToString.Trim()
            skenerBuffer.Clear()

            If pozicia.IsNotEmpty Then
                SpracujNaskenovanuPoziciu(pozicia)
            End If

            Return
        End If

        ' Other control characters such as Backspace are ignored and left to the focused control.
        If Char.IsControl(e.KeyChar) Then
            Return
        End If

        Dim nowd As Date = Date.Now
        ' When the gap since the previous character is longer than 150 ms, the earlier characters
        ' are treated as hand-typed and discarded.
        If poslednyZnakSkenera <> Date.MinValue AndAlso
            (nowd - poslednyZnakSkenera).TotalMilliseconds > maxIntervalSkenovaniaMs Then

            skenerBuffer.Clear()
        End If

        skenerBuffer.Append(e.KeyChar)
        poslednyZnakSkenera = nowd
        e.Handled = True
    End Sub

    ''' <summary>
    ''' If an order already holds the scanned position, its items open directly. Otherwise the
    ''' position is assigned to the focused order, provided that order is in "Balenie" and holds no
    ''' other position, and after the commit its items open.
    ''' </summary>
    Private Sub SpracujNaskenovanuPoziciu(ByVal pozicia As String)
        pozicia = (If(pozicia, String.Empty)).Trim()
        If String.IsNullOrEmpty(pozicia) Then
            Return
        End If

        ' A QR code holding a URL is rejected, because the whole scanned text would otherwise be
        ' stored as the position.
        If JeWebAdresa(pozicia) Then
            Info.Vystraha($"QR kód obsahuje webovú adresu ""{pozicia}"". Vygenerujte QR kód, ktorého obsahom je iba odkladacia pozícia, napríklad P01.")
            Return
        End If

        Dim objednavka As tDokladODPFV = DajObjednavkuNaOdkladacejPozicii(pozicia)
        If objednavka Is Nothing Then
            objednavka = TryCast(TileView1.GetFocusedRow(), tDokladODPFV)
            If objednavka Is Nothing Then
                Info.Vystraha($"Pozícia ""{pozicia}"" nie je priradená žiadnej objednávke. Najskôr označte objednávku v stave ""{stavBalenie}"".")
                Return
            End If

            ' Null-conditional access lets an order with no status fail this check instead of
            ' throwing.
            If Not String.Equals(objednavka.StavOD?.Popis, stavBalenie, StringComparison.OrdinalIgnoreCase) Then
                Info.Vystraha($"Odkladaciu pozíciu je možné priradiť iba objednávke v stave ""{stavBalenie}"".")
                Return
            End If

            Dim aktualnaPozicia As String = DajOdkladaciuPoziciu(objednavka)
            ' An existing position that is a URL may be overwritten. A different real position may
            ' not, so a scan never moves an order to a new place silently.
            If aktualnaPozicia.IsNotEmpty() AndAlso
                Not JeWebAdresa(aktualnaPozicia) AndAlso
                Not String.Equals(aktualnaPozicia, pozicia, StringComparison.OrdinalIgnoreCase) Then

                Info.Vystraha($"Objednávka ""{objednavka.CisloOBJ}"" už má priradenú pozíciu ""{aktualnaPozicia}"". Naskenovaná hodnota ""{pozicia}"" ju nemôže prepísať.")
                Return
            End If

            If Not NastavOdkladaciuPoziciu(objednavka, pozicia) Then
                Info.Vystraha("Odkladacia pozícia nie je pre túto databázu dostupná.")
                Return
            End If

            ' The flag is reset in Finally, so a failed commit does not leave application logic
            ' switched off on the object.
            objednavka.AplikacnaLogikaVypnuta = True
            Try
                uow.CommitChanges()
            Finally
                objednavka.AplikacnaLogikaVypnuta = False
            End Try
        End If

        EditPolozky(objednavka)
    End Sub

    ''' <summary>
    ''' Writes the position through XPO metadata rather than a typed property, so it works only
    ''' where the member exists. It returns False when the member or the order is missing, and a
    ''' blank value stores Nothing, which clears the position.
    ''' </summary>
    Private Function NastavOdkladaciuPoziciu(ByVal objednavka As tDokladODPFV, ByVal pozicia As String) As Boolean
        If objednavka Is Nothing Then
            Return False
        End If

        Dim memberInfo As DevExpress.Xpo.Metadata.XPMemberInfo = objednavka.ClassInfo.FindMember(odkladaciaPoziciaMember)
        If memberInfo Is Nothing Then
            Return False
        End If

        memberInfo.SetValue(objednavka, If(String.IsNullOrWhiteSpace(pozicia), Nothing, pozicia.Trim()))
        Return True
    End Function

    Private Function DajOdkladaciuPoziciu(ByVal objednavka As tDokladODPFV) As String
        If objednavka Is Nothing Then
            Return String.Empty
        End If

        Dim memberInfo As DevExpress.Xpo.Metadata.XPMemberInfo = objednavka.ClassInfo.FindMember(odkladaciaPoziciaMember)
        If memberInfo Is Nothing Then
            Return String.Empty
        End If

        ' Convert.ToString turns a Nothing value into an empty string, so Trim cannot fail.
        Return Convert.ToString(memberInfo.GetValue(objednavka)).Trim()
    End Function

    ''' <summary>
    ''' Finds the order that already holds a position, ignoring case and surrounding spaces, and
    ''' optionally skipping one order. The skip lets the dragged order not count as a conflict with
    ''' itself.
    ''' </summary>
    Private Function DajObjednavkuNaOdkladacejPozicii(ByVal pozicia As String, Optional ByVal objednavkaVynimka As tDokladODPFV = Nothing) As tDokladODPFV
        If String.IsNullOrWhiteSpace(pozicia) OrElse
            uow.GetClassInfo(GetType(tDokladODPFV)).FindMember(odkladaciaPoziciaMember) Is Nothing Then

            Return Nothing
        End If

        Dim criteria As DevExpress.Data.Filtering.CriteriaOperator =
            CriteriaOperator.Parse($"Trim(Upper({odkladaciaPoziciaMember})) = ?", pozicia.Trim().ToUpperInvariant())

        If objednavkaVynimka IsNot Nothing Then
            criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse("Oid <> ?", objednavkaVynimka.Oid))
        End If

        ' InTransaction evaluates the criteria against uncommitted changes in this unit of work as
        ' well, so a position set but not yet saved is also found.
        Return uow.FindObject(Of tDokladODPFV)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, criteria)
    End Function

    ''' <summary>
    ''' Callers pass a string that has already been trimmed and checked for emptiness.
    ''' </summary>
    Private Function JeWebAdresa(ByVal hodnota As String) As Boolean
        Return hodnota.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse
            hodnota.StartsWith("https://", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Opens the RTF editor on the order's Poznamka member and commits inside that editor. The
    ''' board is refreshed whatever the dialog result.
    ''' </summary>
    Sub EditPoznamka(item As TileViewItem)
        Dim editParam As EditDetailParametre = New EditDetailParametre()
        editParam.EditMod = EditMod.emEdit
        editParam.EditObject = CType(TileView1.GetRow(item.RowHandle), tDokladODPFV)
        editParam.Commit = True
        editParam.AplikaciaWin = AplikaciaWin
        editParam.PanelGrid = Nothing
        editParam.PomocnyObjekt = "Poznamka"

        Dim grid As New EditRtf(editParam)
        grid.EditObject.AplikacnaLogikaVypnuta = True

        grid.ShowDialog()
        Info.Cakaj(True, "Obnovujem dlaždice...")
        RefreshData()
        Info.Cakaj(False, "Pracujem")

    End Sub

    ''' <summary>
    ''' Prints a shipping label only for an order whose status is exactly "Na odoslanie". It has the
    ''' label generated as a PDF in the user's report folder and then sends that PDF to the printer
    ''' set in the settings.
    ''' </summary>
    Sub TlacitStitok(obj As tDokladODPFV)

        ' The null-conditional chain gives Nothing when the status or description is missing, and
        ' If treats that as False, which leads to the warning. String.Equals here compares
        ' ordinally and is not affected by Option Compare Text.
        If obj.StavOD?.Popis?.Equals(stavNaOdoslanie) Then

            Dim objs As XPCollection(Of tDokladODPFV)
            ' A non-loading collection holding only this order, so the print job sees exactly one
            ' selected record.
            objs = New XPCollection(Of tDokladODPFV)(uow, False)
            objs.Add(obj)

            Dim adresarPreZostavy As String
            adresarPreZostavy = ADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy

            Dim objednavkaTlaciaren As String
            objednavkaTlaciaren = ADE.Nastavenia.GlobalOasis.Tlaciaren

            If objednavkaTlaciaren.IsEmpty Then
                Info.Vystraha("Nie je definovaná tlačiareň.")
                Exit Sub
            End If

            Dim nazovSuboru As String = Nothing
            Dim coHandle As Integer = 1625

            If adresarPreZostavy.IsNotEmpty AndAlso objednavkaTlaciaren.IsNotEmpty AndAlso objs.Count > 0 AndAlso AplikaciaWin IsNot Nothing Then
                ' A panel grid that is never shown, built only to hand the selected record to the
                ' label printing routine.
                Dim grid As New uPanelGridODPFV With {
                    .oAplikaciaWin = AplikaciaWin,
                    .oAplikaciaData = ADE,
                    .Uow = uow,
                    .PomObjectType = GetType(tDokladODPFV)
                }

                grid.InitAsParent(objs, Nothing, AplikaciaWin, False, False, Nothing)

                Try
                    For Each o As tDokladODPFV In objs
                        ' The file name is fixed, so each print overwrites the previous PDF in the
                        ' same folder.
                        nazovSuboru = "Tlač štítku.pdf"
                        Dim params As paramPreTlacak = New paramPreTlacak With {.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vybrane, .coRobit = eTypCoTlacak.parOras, .CestaPreGenerovaniePDF = adresarPreZostavy, .NazovSuboru = nazovSuboru}
                        MostikyWinSelnerix.Instance.MostikFenrevel.SpustiTlacak(AplikaciaWin, coHandle, grid, params, eAplikaciaTyp.Selnerix)
                        If Not String.IsNullOrEmpty(nazovSuboru) Then
                            Dim cestaSuboru As String = Path.Combine(adresarPreZostavy, nazovSuboru)
                            If File.Exists(cestaSuboru) Then
                                Using pdfProcessor As New PdfDocumentProcessor()
                                    Dim printerSettings As New System.Drawing.Printing.PrinterSettings With {
                                       .PrinterName = objednavkaTlaciaren,
                                        .Duplex = Duplex.Default,
                                        .PrintFileName = nazovSuboru
                                    }
                                    ' PaperSize dimensions are in hundredths of an inch.
                                    printerSettings.DefaultPageSettings.PaperSize = New Printing.PaperSize With {
                                        .Height = 244,
                                        .Width = 165
                                    }
                                    ' The print is skipped when the named printer is not
                                    ' installed.
                                    If printerSettings.IsValid Then
                                        Dim pdfPrinterSettings As New PdfPrinterSettings(printerSettings)
                                        Try
                                            ' Tlač dokumentu
                                            pdfProcessor.LoadDocument(cestaSuboru)
                                            pdfProcessor.Print(pdfPrinterSettings)
                                        Catch ex As System.Exception
                                        End Try
                                    End If
                                End Using
                            End If
                        End If
                    Next
                Catch ex As System.Exception
                    Info.Vystraha($"Chyba: {ex.Message}")
                End Try
            End If

        Else
            Info.Vystraha("Objednávka ešte nie je pripravená na odoslanie.")
        End If

    End Sub
    Private Sub ZadajPrepravu(obj As tDokladODPFV)

        If obj Is Nothing Then
            Info.Zakaz("Preprava - nie je zvolená žiadna objednávka")
            Exit Sub
        End If

        ' Opens the package-count dialog for the order by its Oid. The board reloads only when the
        ' dialog returns OK.
        Dim Hlavna As New DokladPocetBalikov(AplikaciaWin, Me.FindForm, obj.Oid, True, True, True, True)
        Dim result As DialogResult = Hlavna.ShowDialog()

        If result = DialogResult.OK Then
            RefreshData()
        End If
    End Sub

    ''' <summary>
    ''' Runs for every tile while it is drawn. It applies the background highlight, the
    ''' expedition-date and shipping label colors, hides the note icon when there is no note, and
    ''' adds one avatar per assigned user.
    ''' </summary>
    Private Sub TileView1_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles TileView1.ItemCustomize
        Dim obj As tDokladODPFV = CType(TileView1.GetRow(e.RowHandle), tDokladODPFV)
        If obj Is Nothing Then
            Return
        End If

        Dim backgroundColorInfo = DajFarbuPozadiaPreObjednavkuRespTileView(obj)
        ' Item1 says whether to override the skin colors at all. Normal, Focused and Selected all
        ' get the same color so a highlighted tile keeps it when clicked.
        If backgroundColorInfo.Item1 Then
            Dim nevybavenaBackColor As Color = backgroundColorInfo.Item2

            e.Item.AppearanceItem.Normal.BackColor = nevybavenaBackColor
            e.Item.AppearanceItem.Normal.BackColor2 = nevybavenaBackColor
            e.Item.AppearanceItem.Normal.Options.UseBackColor = True

            e.Item.AppearanceItem.Focused.BackColor = nevybavenaBackColor
            e.Item.AppearanceItem.Focused.BackColor2 = nevybavenaBackColor
            e.Item.AppearanceItem.Focused.Options.UseBackColor = True

            e.Item.AppearanceItem.Selected.BackColor = nevybavenaBackColor
            e.Item.AppearanceItem.Selected.BackColor2 = nevybavenaBackColor
            e.Item.AppearanceItem.Selected.Options.UseBackColor = True
        End If

        ' Farby labelov pridanych do tvcLabel a tvcLabel2
        CType(e.Item, DevExpress.XtraEditors.TileItem).Elements(4).Appearance.Normal.BackColor = GetLabelDateColor(obj)
        ' BackColor and BackColor2 of the same element form its two halves: one shows the courier
        ' state, the other the package and invoice state.
        CType(e.Item, DevExpress.XtraEditors.TileItem).Elements(7).Appearance.Normal.BackColor = GetLabelShippingColor(obj, 1)
        CType(e.Item, DevExpress.XtraEditors.TileItem).Elements(7).Appearance.Normal.BackColor2 = GetLabelShippingColor(obj, 2)

        ' Poznamka
        If obj.PoznamkaText.IsEmpty Then
            CType(e.Item, DevExpress.XtraEditors.TileItem).Elements(6).Image = Nothing
        End If

        Dim members As List(Of TileViewItemElement) = GetMembersElements(obj)

        If members.Count = 0 Then
            Return
        End If

        Dim previous As TileViewItemElement = Nothing

        For Each member As TileViewItemElement In members
            ' Avatar elements are created anew on each call and added to this tile item's
            ' elements.
            CType(e.Item, DevExpress.XtraEditors.TileItem).Elements.Add(member)

            If previous IsNot Nothing Then
                member.AnchorElement = previous
                member.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Near
                member.AnchorIndent = 4
            Else
                ' First RowIndex
                member.RowIndex = 4
                member.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
            End If

            previous = member
        Next

    End Sub

    ''' <summary>
    ''' Returns True with a color only for an order that is neither done nor deliverable. All other
    ''' orders keep the default look, signalled by False.
    ''' </summary>
    Private Function DajFarbuPozadiaPreObjednavkuRespTileView(obj As tDokladODPFV) As ValueTuple(Of Boolean, Color)
        If Not obj.JeVybavena Then
            If Not obj.MozneDodat Then
                ' Neprideleno
                Return New ValueTuple(Of Boolean, Color)(True, Color.FromArgb(&HFFFFEBEB))
            End If
        End If

        ' Standard
        Return New ValueTuple(Of Boolean, Color)(False, Color.Empty)
    End Function

    Private Function GetMembersElements(obj As tDokladODPFV) As List(Of TileViewItemElement)
        Dim itemElements As List(Of TileViewItemElement) = New List(Of TileViewItemElement)()
        ' Collects the distinct users assigned to catalog entries of items whose TagNum1 is above
        ' zero, for example items that have already been worked on.
        Dim members As List(Of tUzivatel) = (From o In obj.Polozky Where o.Katalog?.Priradeny IsNot Nothing And o.TagNum1 > 0
                                             Select o.Katalog.Priradeny).Distinct.Cast(Of tUzivatel).ToList

        For Each member In members
            Dim item As TileViewItemElement = New TileViewItemElement
            item.Image = GetPicture(member)
            itemElements.Add(item)
        Next

        Return itemElements
    End Function

    ''' <summary>
    ''' Builds two-letter initials. For a first name "Xy" and surname "Zw" it gives "XZ"; when
    ''' either name is empty it takes the first two characters of the login name.
    ''' </summary>
    Function DajSkratkuUzivatela(Uzivatel As tUzivatel) As String
        Dim skratka As String = ""
        If Uzivatel IsNot Nothing Then
            If Uzivatel.Meno.IsNotEmpty AndAlso Uzivatel.Priezvisko.IsNotEmpty Then
                skratka = Uzivatel.Meno.Substring(0, 1) & Uzivatel.Priezvisko.Substring(0, 1)
            Else
                skratka = Uzivatel.LoginMeno.Substring(0, 2)
            End If
        End If
        Return skratka
    End Function

    Private Function GetPicture(Uzivatel As tUzivatel) As Drawing.Bitmap
        Dim meno As String = DajSkratkuUzivatela(Uzivatel)

        Dim farba As Drawing.Color
        ' A user with no color set, which is the all-zero ARGB value, gets a gray avatar.
        farba = If(Uzivatel.Farba = Color.FromArgb(0, 0, 0, 0), Color.Gray, Uzivatel.Farba)

        ' A 30×30 square in the user's color, with the initials drawn in white bold 16-pixel Arial
        ' starting at (1, 7).
        Dim oBmp As New Drawing.Bitmap(30, 30)
        Dim oGr As Drawing.Graphics = Drawing.Graphics.FromImage(oBmp)
        Dim Backbrush As New Drawing.SolidBrush(farba)
        oGr.FillRectangle(Backbrush, 0, 0, oBmp.Width, oBmp.Height)

        Dim oFont As New Drawing.Font("Arial", 16, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Pixel)
        Dim hb As New Drawing.SolidBrush(Color.White)
        oGr.DrawString(meno, oFont, hb, New PointF(1, 7))

        Return oBmp

    End Function

    ''' <summary>
    ''' Colors by days left until expedition, counted as Today minus the date. Yesterday gives 1,
    ''' which is red. Today gives 0 and three days ahead gives −3, both orange. Four days ahead
    ''' gives −4, which is light blue. No date gives gray.
    ''' </summary>
    Private Function GetLabelDateColor(obj As tDokladODPFV) As Color
        If obj.DatumExpedicie.IsEmpty Then
            Return Color.Gray
        ElseIf Today.Subtract(obj.DatumExpedicie).Days > 0 Then
            Return Color.Red
        ElseIf Today.Subtract(obj.DatumExpedicie).Days >= -3 Then
            Return Color.Orange
        Else
            Return Color.LightBlue
        End If
    End Function

    ''' <summary>
    ''' The cast argument picks the label half. 1 is the courier half: green when a courier is set.
    ''' 2 is the package half: green when packages are sent and documents exist, red when only sent,
    ''' and yellow-green when only documents exist. Any other case is transparent.
    ''' </summary>
    Private Function GetLabelShippingColor(obj As tDokladODPFV, cast As Integer) As Color
        Select Case cast
            Case 1
                If obj.CalririoKurier.IsNotEmpty Then
                    'Kurier
                    Return Color.SeaGreen
                End If
            Case 2
                'Balíky
                If obj.CalririoPoslane AndAlso obj.DokladyFS.Count > 0 Then 'Prepravne
                    Return Color.SeaGreen
                ElseIf obj.CalririoPoslane Then
                    Return Color.IndianRed
                ElseIf obj.DokladyFS.Count > 0 Then  'Len predbezna faktura
                    Return Color.GreenYellow
                End If
        End Select

        Return Color.Transparent
    End Function

    ''' <summary>
    ''' Once the board is visible, walks the rows and calls NumberTiles once each time the group
    ''' handle changes.
    ''' </summary>
    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)

        Dim previous As Integer = 0
        For row As Integer = 0 To TileView1.RowCount - 1
            Dim groupRowHandle As Integer = TileView1.GetParentRowHandle(row)
            If groupRowHandle = Integer.MinValue OrElse groupRowHandle = previous Then
                Continue For
            End If

            NumberTiles(groupRowHandle)

            previous = groupRowHandle
        Next
    End Sub

    ''' <summary>
    ''' Validates a move into "Balenie" from any other column before the drop takes effect. Setting
    ''' e.Handled to True cancels the drop, and an accepted position is kept for ItemDrop.
    ''' </summary>
    Private Sub TileView1_BeforeItemDrop(sender As Object, e As BeforeItemDropEventArgs) Handles TileView1.BeforeItemDrop
        ' Cleared first so a position from an earlier drag cannot be reused.
        poziciaRucnehoPresunuDoBalenia = Nothing

        If Not ADE.SpolocneAppDataSelneRix.Roofing Then
            Return
        End If

        Dim oldStav As String = Convert.ToString(e.GroupColumnValue)
        Dim newStav As String = Convert.ToString(e.NewGroupColumnValue)

        ' Only a move into "Balenie" from another column needs a position. Moves inside "Balenie"
        ' and moves to other columns pass through unchanged.
        If Not String.Equals(newStav, stavBalenie, StringComparison.OrdinalIgnoreCase) OrElse
            String.Equals(oldStav, stavBalenie, StringComparison.OrdinalIgnoreCase) Then

            Return
        End If

        dragObj = TryCast(TileView1.GetRow(e.RowHandle), tDokladODPFV)
        If dragObj Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim odkladaciaPoziciaMemberInfo As DevExpress.Xpo.Metadata.XPMemberInfo = dragObj.ClassInfo.FindMember(odkladaciaPoziciaMember)
        If odkladaciaPoziciaMemberInfo Is Nothing Then
            Info.Vystraha("Odkladacia pozícia nie je pre túto databázu dostupná.")
            e.Handled = True
            Return
        End If

        Dim pozicia As String = Nothing
        If Not Info.ZadajText("Presun do balenia", "Zadajte odkladaciu pozíciu:", pozicia, "", False) Then
            e.Handled = True
            Return
        End If

        pozicia = (If(pozicia, String.Empty)).Trim()
        If String.IsNullOrEmpty(pozicia) Then
            Info.Vystraha("Odkladacia pozícia musí byť zadaná.")
            e.Handled = True
            Return
        End If

        If JeWebAdresa(pozicia) Then
            Info.Vystraha("Odkladacia pozícia nemôže byť webová adresa.")
            e.Handled = True
            Return
        End If

        ' A MappingFieldSize of 0 means no length limit is known, so only a positive size is
        ' enforced. For example, with size 10, "REGAL-A-123" (11 characters) is refused.
        If odkladaciaPoziciaMemberInfo.MappingFieldSize > 0 AndAlso
            pozicia.Length > odkladaciaPoziciaMemberInfo.MappingFieldSize Then

            Info.Vystraha($"Odkladacia pozícia môže mať najviac {odkladaciaPoziciaMemberInfo.MappingFieldSize} znakov.")
            e.Handled = True
            Return
        End If

        ' The dragged order is excluded, so re-entering its own current position is not reported
        ' as a conflict.
        Dim objednavkaNaPozicii As tDokladODPFV = DajObjednavkuNaOdkladacejPozicii(pozicia, dragObj)
        If objednavkaNaPozicii IsNot Nothing Then
            Info.Vystraha($"Pozícia ""{pozicia}"" je už priradená objednávke ""{objednavkaNaPozicii.CisloOBJ}"".")
            e.Handled = True
            Return
        End If

        poziciaRucnehoPresunuDoBalenia = pozicia

    End Sub

    ''' <summary>
    ''' Saves the new status of the dropped order and, for a move into "Balenie", the position
    ''' accepted in BeforeItemDrop. Any refusal reloads the board so the tile snaps back.
    ''' </summary>
    Private Sub TileView1_ItemDrop(sender As Object, e As ItemDropEventArgs) Handles TileView1.ItemDrop
        If dragObj Is Nothing Then
            Return
        End If

        Dim oldStav As String = dragObj.StavOD?.Popis
        Dim newStav As String = (CType(e.GroupColumnValue, Object)).ToString
        Dim objednavkaNaPozicii As tDokladODPFV

        If ADE.SpolocneAppDataSelneRix.Roofing AndAlso
            Not String.Equals(oldStav, stavBalenie, StringComparison.OrdinalIgnoreCase) AndAlso
            String.Equals(newStav, stavBalenie, StringComparison.OrdinalIgnoreCase) Then

            ' No stored position means the move was not validated, so nothing is saved.
            If String.IsNullOrEmpty(poziciaRucnehoPresunuDoBalenia) Then
                RefreshData()
                Return
            End If

            ' The position is checked again in case another order has taken it since
            ' BeforeItemDrop.
            objednavkaNaPozicii = DajObjednavkuNaOdkladacejPozicii(poziciaRucnehoPresunuDoBalenia, dragObj)
            If objednavkaNaPozicii IsNot Nothing Then
                Info.Vystraha($"Pozícia ""{poziciaRucnehoPresunuDoBalenia}"" je už priradená objednávke ""{objednavkaNaPozicii.CisloOBJ}"".")
                poziciaRucnehoPresunuDoBalenia = Nothing
                RefreshData()
                Return
            End If

            If Not NastavOdkladaciuPoziciu(dragObj, poziciaRucnehoPresunuDoBalenia) Then
                Info.Vystraha("Odkladacia pozícia nie je pre túto databázu dostupná.")
                poziciaRucnehoPresunuDoBalenia = Nothing
                RefreshData()
                Return
            End If
        End If

        ' The new status is looked up by the column's description. A column with no matching
        ' tStavOD row leaves the status as Nothing.
        dragObj.StavOD = (From u In uow.Query(Of tStavOD)() Where u.Popis = newStav).FirstOrDefault

        ' Leaving "Balenie" frees the position, so the same place can be scanned for another
        ' order.
        If String.Equals(oldStav, stavBalenie, StringComparison.OrdinalIgnoreCase) AndAlso
            Not String.Equals(newStav, stavBalenie, StringComparison.OrdinalIgnoreCase) Then

            NastavOdkladaciuPoziciu(dragObj, Nothing)
        End If

        NumberTiles(e.RowHandle)

        dragObj.AplikacnaLogikaVypnuta = True
        ' Application logic is switched off on both the order and the unit of work for this
        ' commit. Finally restores both flags and clears the stored position, even when the commit
        ' fails.
        uow.AplikacnaLogikaVypnuta = True

        Try
            uow.CommitChanges()
        Finally
            uow.AplikacnaLogikaVypnuta = False
            dragObj.AplikacnaLogikaVypnuta = False
            poziciaRucnehoPresunuDoBalenia = Nothing
        End Try

    End Sub


    Private Sub NumberTiles(groupRowHandle As Integer)
    End Sub

    ''' <summary>
    ''' Remembers which order is being dragged, because the later drop events refer to it through
    ''' this field.
    ''' </summary>
    Private Sub TileView1_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles TileView1.ItemDrag
        dragObj = TryCast(TileView1.GetRow(e.RowHandle), tDokladODPFV)
    End Sub

    ''' <summary>
    ''' Opens the full order editor on the shared unit of work. The board reloads only when the
    ''' editor returns OK.
    ''' </summary>
    Private Sub TileView1_ItemDoubleClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileView1.ItemDoubleClick
        Dim item As TileViewItem = e.Item
        Dim editParam As EditDetailParametre = New EditDetailParametre()

        editParam.EditMod = EditMod.emEdit
        editParam.EditObject = CType(TileView1.GetRow(item.RowHandle), tDokladODPFV)
        editParam.Commit = True
        editParam.AplikaciaWin = AplikaciaWin
        editParam.PanelGrid = Nothing

        Dim grid As New EditODPFV(editParam)

        If grid.ShowDialog = DialogResult.OK Then
            RefreshData()
        End If
    End Sub

    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        RefreshData()
    End Sub

    ''' <summary>
    ''' DropIdentityMap discards cached objects, so Reload reads current values from the database
    ''' instead of stale ones. The criteria are rebuilt in case the document-type setting changed.
    ''' </summary>
    Private Sub RefreshData()
        uow.DropIdentityMap()
        ZoznamObjednavok.Criteria = DajCriteriaTypovDokladov()
        ZoznamObjednavok.Reload()
    End Sub

    ''' <summary>
    ''' Stops the timer and detaches its handler before disposing it, so no Tick can fire against a
    ''' closed form.
    ''' </summary>
    Private Sub FormSledovanieObjednavok_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If refreshTimer Is Nothing Then
            Return
        End If

        refreshTimer.Stop()
        RemoveHandler refreshTimer.Tick, AddressOf RefreshTimer_Tick
        refreshTimer.Dispose()
        refreshTimer = Nothing
    End Sub

End Class
End Namespace
