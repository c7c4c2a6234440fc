' Lets the user split an item's issued quantity across specific purchases and reservations, and
' stores the result as the item's `VyberNakupov`. The constructor fixes the quantity and the
' display unit, sets up the grid and fills the rows. `Napln` rebuilds the rows from
' `NakupySluzba.DostupnePreVyberNakupov`, keeping the user's edits by row key, and on the first
' fill loads a saved selection or a proposed one. The grid shows amounts in the issue unit, which
' may be a secondary unit. `ZostavVyber` converts them back to the card unit, absorbs rounding and
' validates them, and `Potvrd` writes the accepted list onto the item.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class NakupyVyberDialog
    ''' <summary>
    ''' The item whose issue is being split; it also supplies the unit of work for rows and lookups.
    ''' It stays Nothing only with the parameterless constructor, which keeps the refresh handlers
    ''' from filling.
    ''' </summary>
    Private ReadOnly Polozka As tPol
    ''' <summary>
    ''' Reservations of this organization are always listed; reservations of any other organization
    ''' are listed only when `Cudzie` is checked, and they are flagged `Cudzia`.
    ''' </summary>
    Private ReadOnly Organizacia As tOrganizacia

    ' Riadky vo výbere nákupov na grid
    Private ReadOnly Rows As XPCollectionSun(Of tNakupyVyberRiadok)

    ' Množstvo použité v pohľade (v MJ karty položky)
    Private ReadOnly Mnozstvo As Decimal

    ' Ak je na položke vedľajšia MJ, zobrazíme množstvo a výber vo vedľajšej MJ
    Private VedlajsiaMJ As tMjPV
    ''' <summary>
    ''' Issued quantity in the document's unit, set only for `obNakup` documents and 0 otherwise.
    ''' </summary>
    Private MnozstvoDokladu As Decimal
    ''' <summary>
    ''' Card unit code used in captions; it stays Nothing outside `obNakup` documents.
    ''' </summary>
    Private KodSkladovejMJ As String

    ' Pôvodne vybraté množstvá v MJ karty podľa kľúča riadka výberu
    Private ReadOnly PovodneMnozstva As New Dictionary(Of String, Decimal)
    ''' <summary>
    ''' Reentrancy guard: changing captions and appearance can raise `Layout` again, which calls
    ''' `ZvyrazniVybratMJ` back.
    ''' </summary>
    Private ZvyraznujemVybratMJ As Boolean

    ' True od prvého naplnenia výberu
    Private VyberNaplneny As Boolean

    ' Vybraté množstvá v grid jednotke podľa kľúča riadka, zachované pri obnovení zoznamu
    Private ReadOnly UpravenyVyber As New Dictionary(Of String, Decimal)

    ''' <summary>
    ''' With `app` Nothing, `InicializujGrid` skips binding and hides the price column.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InicializujGrid(Nothing)
    End Sub

    ''' <summary>
    ''' Order matters: `Mnozstvo` and `Rows` must exist before the grid binds to `Rows`, and
    ''' `VedlajsiaMJ` must be settled before `Napln` converts saved quantities into grid units.
    ''' </summary>
    Public Sub New(ByVal app As AplikaciaWin, pol As tPol, org As tOrganizacia)
        MyBase.New(app)
        Me.InitializeComponent()
        Me.Polozka = pol
        Me.Organizacia = org
        Me.Mnozstvo = NakupySluzba.MnozstvoVyberuNakupov(pol)
        Me.Rows = New XPCollectionSun(Of tNakupyVyberRiadok)(DirectCast(pol, XpoEcoSun).Uow, False)

        Me.NastavZobrazenieVydaja()
        Me.InicializujGrid(app)
        Me.Text = "Výber nákupov a rezervácií — " & pol.SkladKarta.KatalogCisloNazov
        Me.Napln()
    End Sub

    ''' <summary>
    ''' A secondary unit and card-unit captions are chosen only for `obNakup` documents; otherwise
    ''' the info shows the bare quantity with the literal "MJ".
    ''' </summary>
    Private Sub NastavZobrazenieVydaja()
        Dim InfoVydaja = $"{Me.Mnozstvo.ToString("n3")} MJ"

        ' Množstvá budeme zobrazovať v MJ príjmu/výdaja
        If TryCast(Me.Polozka, tPolFS)?.DokladFS?.Tpoh = eTpoh.obNakup Then
            ' Rozdiel prijatých/vydaných množstiel v MJ dokladu, t.j. v MJ skladovej karty
            Me.KodSkladovejMJ = Me.Polozka.SkladKarta.Katalog?.MJ?.Kod?.Trim
            ' Falls back to the item's own unit only when the catalog has no unit code and the
            ' item has no secondary unit.
            If String.IsNullOrEmpty(Me.KodSkladovejMJ) AndAlso Me.Polozka.MJPV Is Nothing Then
                Me.KodSkladovejMJ = Me.Polozka.MJ?.Kod?.Trim
            End If
            ' Only the outgoing direction counts; for example Vydaj 5 and Prijem 0 give 5, and
            ' Vydaj 0 and Prijem -2 give 2.
            Me.MnozstvoDokladu = Math.Max(0, Me.Polozka.Vydaj) + Math.Max(0, -Me.Polozka.Prijem)

            ' Ak je položka vo vedľajšej MJ, zobrazíme množstvo a výber vo vedľajšej MJ
            Dim mjpv = Me.Polozka.MJPV
            ' The secondary unit is used only if its type is `nieje`, it has a code, and either
            ' the document quantity is positive or the card quantity is zero. So a positive card
            ' quantity with a zero document quantity stays in the card unit.
            If mjpv IsNot Nothing AndAlso mjpv.Typ = eTypMJ.nieje AndAlso Not String.IsNullOrWhiteSpace(mjpv.MJ?.Kod) AndAlso
                    (Me.MnozstvoDokladu > 0 OrElse Me.Mnozstvo = 0) Then
                Me.VedlajsiaMJ = mjpv
            End If

            ' Decimal places come from the global settings and default to 3 when they are missing;
            ' for example, a setting of 2 yields the format "n2".
            Dim FormatA = "n" & CStr(If(DirectCast(Me.Polozka, XpoEcoSun).AplikaciaDataEcoSun.Nastavenia?.GlobalOasis?.
                 DesatinneMiestaPriMnozstve, 3))
            InfoVydaja = $"{Me.Mnozstvo.ToString(FormatA)} {Me.KodSkladovejMJ}".TrimEnd
            If Me.VedlajsiaMJ IsNot Nothing Then
                ' For example, a document quantity of 2 and a card quantity of 24 read as "2.000
                ' <secondary code> = 24.000 <card code>".
                InfoVydaja = $"{Me.MnozstvoDokladu.ToString(FormatA)} {Me.VedlajsiaMJ.MJ.Kod.Trim} = {InfoVydaja}"
            End If
        End If

        Me.InfoVydaja.Text = $"Výdaj: {InfoVydaja}. Nevybrané množstvo sa vydá z voľnej zásoby."
    End Sub

    ''' <summary>
    ''' Converts a card-unit quantity into the grid unit. The whole `Mnozstvo` maps exactly to
    ''' `MnozstvoDokladu` instead of going through `PrepocitajMJ`, so selecting everything compares
    ''' equal to `MnozstvoDokladu` in `ZostavVyber`.
    ''' </summary>
    Private Function MnozstvoVJednotkeVydaja(mnozstvo_mj As Decimal) As Decimal
        If Me.VedlajsiaMJ Is Nothing Then
            Return mnozstvo_mj
        ElseIf mnozstvo_mj = Me.Mnozstvo Then
            Return Me.MnozstvoDokladu
        Else
            Return Me.VedlajsiaMJ.PrepocitajMJ(mnozstvo_mj, True)
        End If
    End Function

    ' Kvôli zaokrúhľovaniu pri obojsmernom prepočte množstva do vedľajšej MJ pri Me.VedlajsiaMJ IsNot Nothing môže byť
    ' vybraté množstvo v MJ karty o malý zlomok iné než ponúkané. Tento zlomok kompenzujeme vďaka tomu, že sme si
    ' množstvá v MJ karty pri nastavení vybraného počtu v grid jednotke zapamätali v slovníku Me.PovodneMnozstva.
    Private Function VybraneMnozstvoVMJKarty(riadok As tNakupyVyberRiadok) As Decimal
        ' Without a secondary unit, grid and card units coincide, and zero stays zero in either
        ' unit.
        If Me.VedlajsiaMJ Is Nothing OrElse riadok.Vybrat = 0 Then
            Return riadok.Vybrat
        Else
            Dim PovodneMnozstvo As Decimal
            ' Fallbacks are tried in order: the remembered original, the whole document, the row's
            ' full availability, and only then a plain conversion. For example, with card quantity
            ' 10 and document quantity 3, entering 3 returns exactly 10 rather than a
            ' back-converted value such as 9.999.
            If Me.PovodneMnozstva.TryGetValue(NakupyVyberDialog.KlucRiadku(riadok.NakupOid, riadok.RezervaciaOid), PovodneMnozstvo) _
                    AndAlso riadok.Vybrat = Me.MnozstvoVJednotkeVydaja(PovodneMnozstvo) Then
                Return PovodneMnozstvo
            ElseIf riadok.Vybrat = Me.MnozstvoDokladu Then
                Return Me.Mnozstvo
            ElseIf riadok.Vybrat = MnozstvoVJednotkeVydaja(riadok.Dostupne) Then
                Return riadok.Dostupne
            Else
                Return Me.VedlajsiaMJ.PrepocitajMJ(riadok.Vybrat, False)
            End If
        End If
    End Function

    ''' <summary>
    ''' Key of a row; rows of free stock use `Guid.Empty` as the reservation. Both GUID strings have
    ''' a fixed length, so the concatenation cannot collide across different pairs.
    ''' </summary>
    Private Shared Function KlucRiadku(nakupOid As Guid, rezervaciaOid As Guid) As String
        Return nakupOid.ToString & rezervaciaOid.ToString
    End Function

    Private ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return Me.UPanelGridVyber.GridView
        End Get
    End Property

    ''' <summary>
    ''' `app` is Nothing only from the designer constructor.
    ''' </summary>
    Private Sub InicializujGrid(ByVal app As AplikaciaWin)

        With Me.UPanelGridVyber
            .NechcemNacitavatPohlady = True
            .NechcemNovyDvojklik = True
            .NieBaseGridDvojklik = True
            .NechcemEditEnter = True
            .NovyDisabled = True
            .OpravaDisabled = True
            .VymazDisabled = True

            ' Vzhľadom na to, že množstvá zobrazujeme zložitejším výrazom, systém na editáciu pomocou dvojkliku a enter
            ' by bol príliš zložitý, preto povoľujeme len grid editáciu.
            .PomObjectType = GetType(tNakupyVyberRiadok)
            ' The grid is bound to `Rows` only when both the application and the collection exist.
            If app IsNot Nothing AndAlso Me.Rows IsNot Nothing Then
                .InitAsParent(Me.Rows, Nothing, app, False, False, Nothing)
            End If

            ' Uprav ToolBar
            Me.NastavToolbar()

            .BarStatic.Visible = False
        End With

        Me.View.OptionsBehavior.Editable = True
        Me.View.OptionsView.ShowAutoFilterRow = True
        Me.View.OptionsView.ShowGroupPanel = False

        ' Editovať sa dá len stĺpec výberu
        For Each col In Me.View.Columns
            ' Only the `Vybrat` column accepts input; every other column is read-only.
            col.OptionsColumn.AllowEdit = col.FieldName = NameOf(tNakupyVyberRiadok.Vybrat)
        Next

        ' Nákupnú cenu vidí len ten, kto vidí marže
        Dim ColC = Me.View.Columns.ColumnByFieldName(NameOf(tNakupyVyberRiadok.Cena))
        ' The column is shown only when the current user has write access to "VidietMarzu", and it
        ' is always hidden without `app`.
        If ColC IsNot Nothing Then ColC.Visible = app IsNot Nothing AndAlso
            app.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Zapis

        ' Captions and bold styling are applied on `Layout` because the columns are known only
        ' then.
        AddHandler Me.View.Layout, AddressOf Me.View_Layout
    End Sub

    Private Sub View_Layout(sender As Object, e As EventArgs)
        Me.ZvyrazniVybratMJ()
    End Sub

    ' Po otvorení okna sú stĺpce známe až na začiatku View_Layout
    Private Sub ZvyrazniVybratMJ()
        ' Skips work while already running and while the grid is being disposed, because `Layout`
        ' can still fire during teardown.
        If Not Me.ZvyraznujemVybratMJ AndAlso Not Me.UPanelGridVyber.GridControl.Disposing AndAlso
                Not Me.UPanelGridVyber.GridControl.IsDisposed Then
            Dim CVybrat = Me.View.Columns.ColumnByFieldName(NameOf(tNakupyVyberRiadok.Vybrat))

            If CVybrat IsNot Nothing Then
                Me.ZvyraznujemVybratMJ = True
                Try
                    If TryCast(Me.Polozka, tPolFS)?.DokladFS?.Tpoh = eTpoh.obNakup Then
                        ' Shows the secondary unit code if one was chosen, else the card code;
                        ' `TrimEnd` drops the trailing space when both are missing.
                        CVybrat.Caption = $"Vybrať {If(Me.VedlajsiaMJ?.MJ?.Kod?.Trim, Me.KodSkladovejMJ)}".TrimEnd
                        If Not String.IsNullOrWhiteSpace(Me.KodSkladovejMJ) Then
                            Dim Col = Me.View.Columns.ColumnByFieldName(NameOf(tNakupyVyberRiadok.Dostupne))
                            If Col IsNot Nothing Then Col.Caption = $"Dostupné {Me.KodSkladovejMJ}"

                            Col = Me.View.Columns.ColumnByFieldName(NameOf(tNakupyVyberRiadok.Cena))
                            If Col IsNot Nothing Then Col.Caption = $"Nákupná cena / {Me.KodSkladovejMJ}"
                        End If
                    End If

                    ' Aj v grid jednotke zvýrazňujeme výber
                    CVybrat.AppearanceHeader.FontStyleDelta = CVybrat.AppearanceHeader.FontStyleDelta Or System.Drawing.FontStyle.Bold
                    ' `Or` with Bold is idempotent, so repeated `Layout` events do not change the
                    ' style further.
                    CVybrat.AppearanceHeader.Options.UseFont = True
                    CVybrat.AppearanceCell.FontStyleDelta = CVybrat.AppearanceCell.FontStyleDelta Or System.Drawing.FontStyle.Bold
                    CVybrat.AppearanceCell.Options.UseFont = True
                Finally
                    Me.ZvyraznujemVybratMJ = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restricts the grid toolbar to refresh, print, find, filter, settings and the "more" submenu.
    ''' </summary>
    Private Sub NastavToolbar()
        ' Viditeľné sú len niektoré položky toolbaru.
        Dim VJ As DevExpress.XtraBars.BarItem() = {Me.UPanelGridVyber.BarButtonItemRefresh, Me.UPanelGridVyber.BarSubItemTlac,
                Me.UPanelGridVyber.BarButtonItemFind, Me.UPanelGridVyber.BarCheckItemFilter,
                Me.UPanelGridVyber.BarButtonItemNastavenia, Me.UPanelGridVyber.BarSubItemDalsie}

        ' Each link on the main bar stays visible only if its item is one of the allowed ones.
        For Each bli As DevExpress.XtraBars.BarItemLink In Me.UPanelGridVyber.BarHlavny.ItemLinks
            bli.Visible = VJ.Contains(bli.Item)
        Next

        For Each bt In VJ
            bt.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Next

        Me.UPanelGridVyber.BarButtonItemRefresh.Enabled = True
        Me.UPanelGridVyber.SchovajToolbar(True)
    End Sub

    ''' <summary>
    ''' Showing or hiding foreign reservations refills the list; edited amounts survive through
    ''' `UpravenyVyber`.
    ''' </summary>
    Private Sub Cudzie_CheckedChanged(sender As Object, e As EventArgs) Handles Cudzie.CheckedChanged
        If Me.Polozka IsNot Nothing AndAlso Me.Rows IsNot Nothing Then Me.Napln()
    End Sub

    Private Sub UPanelGridVyber_RefreshRequested(sender As Object, e As EventArgs) Handles UPanelGridVyber.RefreshRequested
        If Me.Polozka IsNot Nothing Then Me.Napln()
    End Sub

    Private Sub Napln()
        ' Commits the cell being edited so its value is captured before the rows are removed.
        Me.View.PostEditor()

        For Each Riadok In Me.Rows
            Me.UpravenyVyber(NakupyVyberDialog.KlucRiadku(Riadok.NakupOid, Riadok.RezervaciaOid)) = Riadok.Vybrat
        Next

        ' This is the same dictionary instance, not a copy. Keys of rows that drop out stay in it,
        ' so a row hidden by unchecking `Cudzie` gets its amount back when shown again.
        Dim PredchadzajuciVyber = Me.UpravenyVyber

        ' Obnov zoznam dostupných nákupov a rezervácií
        Do While Me.Rows.Count > 0
            Me.Rows.Remove(Me.Rows(0))
        Loop

        Dim uow = DirectCast(Me.Polozka, XpoEcoSun).Uow

        For Each vyber In NakupySluzba.DostupnePreVyberNakupov(Me.Polozka)
            Dim nakup As tKartaStavNakup = NakupySluzba.Najdi(Of tKartaStavNakup)(uow, vyber.NakupOid)
            Dim rezervacia As tRezervaciaNakupu = NakupySluzba.Najdi(Of tRezervaciaNakupu)(uow, vyber.RezervaciaOid)
            ' Free stock (no reservation) is always listed; other organizations' reservations only
            ' when `Cudzie` is checked.
            If rezervacia Is Nothing OrElse Me.Cudzie.Checked OrElse rezervacia.Organizacia Is Me.Organizacia Then
                Me.PridajRiadok(nakup, rezervacia, vyber.Mnozstvo, PredchadzajuciVyber)
            End If
        Next

        ' Výber nákupov a rezervácií uložený na položke alebo navrhnutý pri prvom naplnení
        Dim VyberNaPolozke As List(Of NakupnyVyber)
        ' First fill only. Sources are tried in order: saved on `tPolFS`, saved on `tParagonPol`,
        ' `tPolFsNakup` records, then a proposal.
        If Not Me.VyberNaplneny Then
            Dim pfs As tPolFS = TryCast(Me.Polozka, tPolFS)
            VyberNaPolozke = pfs?.VyberNakupov
            If VyberNaPolozke Is Nothing Then VyberNaPolozke = TryCast(Me.Polozka, tParagonPol)?.VyberNakupov

            If VyberNaPolozke Is Nothing Then
                ' Položka ešte nemá uložený výber nákupov a rezervácií
                Dim ctn As Guid = Me.Polozka.Oid

                ' Filters by Oid in the query, then keeps only records that reference this exact
                ' item object.
                Dim VyberOPolozke = NakupySluzba.Riadky(Of tPolFsNakup)(uow,
                        New DevExpress.Xpo.XPQuery(Of tPolFsNakup)(uow).Where(Function(x) x.PolFS.Oid = ctn OrElse x.PolParagon.Oid = ctn)).
                        Where(Function(x) x.PolFS Is Me.Polozka OrElse x.PolParagon Is Me.Polozka).ToList

                ' Keeps records with a purchase and a positive `Vydaj_mj`, mapping a missing
                ' reservation to `Guid.Empty` so it matches the row key.
                If VyberOPolozke.Count > 0 Then
                    ' Položka má výber nákupov a rezervácií v oddelenej tabuľke, dôvod: prevod z línie Fenrevel
                    VyberNaPolozke = VyberOPolozke.
                        Where(Function(x) x.Nakup IsNot Nothing AndAlso x.Vydaj_mj > 0).
                        Select(Function(x) New NakupnyVyber With {.NakupOid = x.Nakup.Oid,
                                .RezervaciaOid = If(x.Rezervacia Is Nothing, Guid.Empty, x.Rezervacia.Oid),
                                .Mnozstvo = x.Vydaj_mj}).
                        ToList
                ElseIf pfs IsNot Nothing AndAlso pfs.DokladFS.Tpoh = eTpoh.obNakup Then
                    ' Navrhneme výber nákupov
                    VyberNaPolozke = NakupySluzba.NavrhniVyberNakupov(Me.Polozka)
                Else
                    ' Navrhneme výber rezervácií
                    VyberNaPolozke = NakupySluzba.NavrhniVyberRezervacii(Me.Polozka)
                End If
            End If

            ' Sums the entries that share a purchase/reservation pair; entries whose pair has no
            ' listed row are not applied to any row.
            For Each riadok In Me.Rows
                Dim Vybrate = VyberNaPolozke.
                        Where(Function(x) x.NakupOid = riadok.NakupOid AndAlso x.RezervaciaOid = riadok.RezervaciaOid).
                        Sum(Function(x) x.Mnozstvo)
                If Me.VedlajsiaMJ IsNot Nothing Then
                    ' Remembers the card-unit amount so `VybraneMnozstvoVMJKarty` can return it
                    ' unchanged.
                    Me.PovodneMnozstva.Item(NakupyVyberDialog.KlucRiadku(riadok.NakupOid, riadok.RezervaciaOid)) = Vybrate
                End If
                riadok.Vybrat = Me.MnozstvoVJednotkeVydaja(Vybrate)
            Next

            Me.VyberNaplneny = True
        End If

        Me.ZvyrazniVybratMJ()
    End Sub

    ''' <summary>
    ''' Adds a row only for a positive available quantity. The amount is restored by key from
    ''' `pred`, else 0, and the row is foreign when the reservation's organization differs from the
    ''' dialog's organization, or from `Guid.Empty` when none is set.
    ''' </summary>
    Private Sub PridajRiadok(ByVal n As tKartaStavNakup, ByVal r As tRezervaciaNakupu, ByVal q As Decimal, ByVal pred As Dictionary(Of String, Decimal))
        If q > 0 Then
            Dim ClenRezervacieOid = If(r Is Nothing, Guid.Empty, r.Oid)
            Dim Klucriadku As String = NakupyVyberDialog.KlucRiadku(n.Oid, ClenRezervacieOid)

            With Me.Rows
                Dim o As New tNakupyVyberRiadok(DirectCast(Me.Polozka, XpoEcoSun).Uow) With {
                    .NakupOid = n.Oid,
                    .RezervaciaOid = ClenRezervacieOid,
                    .Nakup = n.ZdrojPopis,
                    .Datum = n.DatumNakupu,
                    .Zakaznik = If(r Is Nothing, "Voľná zásoba", r.Organizacia.Nazov),
                    .Dostupne = q,
                    .Cena = n.NakupnaCena_mj,
                    .Vybrat = If(pred.ContainsKey(Klucriadku), pred(Klucriadku), 0),
                    .Cudzia = r IsNot Nothing AndAlso r.Organizacia.Oid <> If(Me.Organizacia Is Nothing, Guid.Empty, Organizacia.Oid)
                }
                .Add(o)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing on any invalid amount, which `Potvrd` reports as a warning.
    ''' </summary>
    Private Function ZostavVyber() As List(Of NakupnyVyber)
        ' Ak je všetko v poriadku, vytvorí a vráti nový výber
        If Me.Rows.Any(Function(r) r.Vybrat < 0) Then Return Nothing
        Dim Riadky = Me.Rows.Where(Function(r) r.Vybrat > 0).Select(Function(r) New With {.Riadok = r, .Mnozstvo = Me.VybraneMnozstvoVMJKarty(r)}).ToList

        Dim PoslednyRiadok As tNakupyVyberRiadok = Nothing
        ' The comparison is done in grid units, where selecting everything equals
        ' `MnozstvoDokladu` exactly.
        If Me.VedlajsiaMJ IsNot Nothing AndAlso Riadky.Sum(Function(x) x.Riadok.Vybrat) = Me.MnozstvoDokladu Then
            ' Ak je vybraté celé množstvo dokladu vo vedľajšej MJ, súčet v MJ karty sa môže kvôli zaokrúhľovaniu
            ' nepatrne líšiť od množstva výdaja. Rozdiel pripíšeme poslednému riadku, ktorý ho dokáže prijať.
            Dim Rozdiel = Me.Mnozstvo - Riadky.Sum(Function(rm) rm.Mnozstvo)

            ' The difference is treated as rounding only if it is 0 at 4 decimals; for example, 10
            ' minus 9.9999 gives 0.0001, which is accepted.
            If Math.Round(Rozdiel, 4) = 0 Then
                ' Picks the last row that still stays positive and within `Dostupne` after
                ' absorbing the difference.
                Dim rw = Riadky.LastOrDefault(Function(x) x.Mnozstvo + Rozdiel > 0 AndAlso x.Mnozstvo + Rozdiel <= x.Riadok.Dostupne)

                If rw IsNot Nothing Then
                    PoslednyRiadok = rw.Riadok
                    ' Moved to the end so the loop hands it whatever remains.
                    Riadky.Remove(rw)

                    ' Upravovaný riadok musí byť posledný
                    Riadky.Add(rw)
                End If
            End If
        End If

        ' Prevod do výsledného výberu
        Dim Vystup As New List(Of NakupnyVyber)
        ' Remaining card-unit quantity; it caps the total at `Mnozstvo`, and a smaller total is
        ' allowed.
        Dim ZostavaMnozstvoMj = Me.Mnozstvo
        For Each CastRiadku In Riadky
            Dim Riadok = CastRiadku.Riadok
            ' The adjusted row takes the exact remainder; for example, a remainder of 4.0001 with
            ' 5 available yields 4.0001.
            Dim PoslednaCastRiadku As Boolean = Riadok Is PoslednyRiadok AndAlso ZostavaMnozstvoMj <= Riadok.Dostupne
            Dim CastVybrataZRiadku = If(PoslednaCastRiadku, ZostavaMnozstvoMj, CastRiadku.Mnozstvo)
            ' A non-positive part, a part above availability or a part above the remainder
            ' invalidates the whole selection.
            If CastVybrataZRiadku <= 0 OrElse CastVybrataZRiadku > Riadok.Dostupne OrElse CastVybrataZRiadku > ZostavaMnozstvoMj Then Return Nothing
            Vystup.Add(New NakupnyVyber With {
                       .NakupOid = Riadok.NakupOid,
                       .RezervaciaOid = Riadok.RezervaciaOid,
                       .Mnozstvo = CastVybrataZRiadku,
                       .DovodNarusenia = If(Riadok.Cudzia, Me.Dovod.Text, Nothing)
            })
            ZostavaMnozstvoMj -= CastVybrataZRiadku
        Next

        Return Vystup
    End Function

    ''' <summary>
    ''' Commits any pending grid edit so it is included in the built selection.
    ''' </summary>
    Private Sub Potvrd(sender As Object, e As EventArgs) Handles cmdPouzitVyber.Click
        ' Uloženie rozpracovanej editácie v gride
        Me.View.PostEditor()
        Me.View.UpdateCurrentRow()
        Dim Vystup = Me.ZostavVyber()

        If Vystup Is Nothing Then
            Info.Vystraha("Vyberte dostupné množstvo najviac do výšky výdaja.")
        Else
            ' Using a foreign reservation needs a non-empty reason and a Yes answer; otherwise the
            ' dialog stays open.
            If Me.Rows.Any(Function(x) x.Vybrat > 0 AndAlso x.Cudzia) AndAlso
                    (String.IsNullOrWhiteSpace(Me.Dovod.Text) OrElse Not Info.Yn("Výber spotrebuje cudziu rezerváciu. Potvrdzujete narušenie vybraného množstva?")) Then
                Return
            End If

            ' Any item that is not a `tPolFS` is treated as a `tParagonPol`.
            If TypeOf Me.Polozka Is tPolFS Then
                DirectCast(Me.Polozka, tPolFS).VyberNakupov = Vystup
            Else
                DirectCast(Me.Polozka, tParagonPol).VyberNakupov = Vystup
            End If

            ' Setting `DialogResult` closes the dialog when it is shown modally.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
End Namespace
