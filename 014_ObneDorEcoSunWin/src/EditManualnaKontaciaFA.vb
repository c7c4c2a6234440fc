' Lets the user edit the manual accounting lines of one invoice document, loaded into the form's
' own unit of work, and switch manual mode on or off through ManualnaKontaciaSluzba. On load, the
' lookup sources are set up and Nacitaj computes the automatic lines. It fills a DataTable from
' the saved manual rows, or from the automatic ones, and keeps a copy as the saved snapshot. Grid
' edits stay in the DataTable until RiadkyZEditora writes them back into the working tKontacia
' objects kept in pracovne by row id; those objects feed the totals, the diff and the save.
' Enable, save and disable run through VykonajZmenu, which passes the revision captured at load.
' On closing, the table and reason are compared with the snapshot.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditManualnaKontaciaFA
    Inherits bXtraForm

    ' UnitOfWork tejto obrazovky; používajú ho aj zdroje repozitórnych editorov.
    Private editUow As UnitOfWorkEcoSun

    ' Zdrojový doklad.
    Private doklad As tDokladFS

    ' Id riadku -> pracovný objekt tKontacia.
    Private pracovne As New Dictionary(Of Guid, tKontacia)

    ' Spoločný zdroj zákaziek pre všetky repozitórne riadky.
    Private zakazkyZdroj As XPServerCollectionSourceSun

    ' Tabuľka, ktorá je zdrojom dát grid-u.
    Private tabulka As DataTable

    ' Posledne načítaný/uložený stav tabuľky pre rozhodnutie o neuložených zmenách.
    Private ulozenaTabulka As DataTable

    ' Posledne načítaný/uložený dôvod pre detekciu neuložených zmien.
    Private ulozenyDovod As String

    ' Automaticky vypočítaná kontácia.
    Private automaticke As XPCollectionSun(Of tKontacia)

    ' Pôvodná kontácia na porovnanie rozdielov.
    Private povodne As XPCollectionSun(Of tKontacia)

    ' Očakávaná revízia kontačných vstupov.
    Private ocakavanaRevizia As Long

    ' Potláča udalosti grid-u počas plnenia tabuľky.
    Private nacitavam As Boolean

    ' Nastavená pri každej zmene v dátovej tabuľke.
    Private zmenene As Boolean

    ''' <summary>
    ''' Designer constructor; editUow stays Nothing, so the Load handler returns before touching any
    ''' data.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal app As AplikaciaWin, ByVal typDokladu As Type, ByVal oid As Guid)

        ' The base form needs the application before the designed controls are created.
        MyBase.New(app)
        InitializeComponent()

        editUow = New UnitOfWorkEcoSun(app.AplikaciaData)
        ' A missing document ends construction with an exception, so the caller gets no form to
        ' show.
        doklad = CType(editUow.GetObjectByKey(typDokladu, oid), tDokladFS)

        If doklad Is Nothing Then Throw New ExceptionValidaciaCommit("Zdrojový doklad už neexistuje.")

    End Sub

    Private Sub EditManualnaKontaciaFA_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If Systemove.IsDesignMode OrElse editUow Is Nothing Then Return

        ' Any failure while setting up lookups or loading data is shown as a warning, and the form
        ' closes.
        Try
            InicializujVybery()
            Nacitaj()
        Catch ex As Exception
            Info.Vystraha(ex.Message)
            Close()
        End Try

    End Sub

    Private Sub InicializujVybery()

        ' Lookups are bound to editUow so that the Oids picked in the grid resolve through the
        ' same unit of work in RiadkyZEditora.
        repoUcty.DataSource = New XPCollectionSun(Of tUcetAnalytika)(editUow)
        repoHS.DataSource = New XPCollectionSun(Of tHS)(editUow)

        ' The server-mode source is created only once and reused if this method runs again.
        If zakazkyZdroj Is Nothing Then zakazkyZdroj = New XPServerCollectionSourceSun(editUow, GetType(tPripad))

        repoZakazky.DisplayMember = SpolFunES.GetDisplayMemberPripad(editUow.AplikaciaData)

        Dim mena As String() = SpolFunES.GetStlpcePripad(editUow.AplikaciaData)
        Dim ci As XPClassInfo = editUow.Dictionary.GetClassInfo(GetType(tPripad))

        repoZakazkyView.Columns.Clear()
        For Each v As String In mena
            Dim col As GridColumn = repoZakazkyView.Columns.AddVisible(v, SpolFun.GetDispName(v, ci, editUow.AplikaciaData))
            ' Dots are not kept in control names, so "Partner.Nazov" becomes column name
            ' "colZakazkaPartner_Nazov".
            col.Name = "colZakazka" & v.Replace(".", "_")
        Next

        ' An empty column list from the settings makes this index throw, which the Load handler
        ' catches.
        repoZakazkyView.Columns(0).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        repoZakazkyView.OptionsFind.FindFilterColumns = String.Join(";", mena)

        ' Oid and the display member are always fetched; Distinct drops repeats, e.g.
        ' {"Cislo","Nazov"} plus "Nazov" gives "Cislo;Nazov;Oid".
        zakazkyZdroj.DisplayableProperties = String.Join(";", mena.Concat({"Oid", repoZakazky.DisplayMember}).Distinct)
        repoZakazky.DataSource = zakazkyZdroj

    End Sub

    Private Sub Nacitaj()

        ' Stops CellValueChanged from marking edits while the grid is refilled; the Finally block
        ' clears it even when loading fails.
        nacitavam = True

        Try
            automaticke = ManualnaKontaciaSluzba.VypocitajAutomaticku(doklad)
            ' The diff baseline is the same collection as the freshly computed automatic lines.
            povodne = automaticke
            ' Captured at load and passed to Uloz and Vypni, so the service can compare it with
            ' the document's current revision.
            ocakavanaRevizia = doklad.ReviziaKontacnychVstupov
            ' Saved manual rows are preferred; the automatic lines are used only when no manual
            ' set exists.
            NaplnTabulku(If(doklad.ManualnaKontaciaFA Is Nothing, automaticke, ManualnaKontaciaSluzba.DajRiadky(doklad.ManualnaKontaciaFA)))
            bStav.Text = $"Faktúra {doklad.CisloFa} – {If(doklad.ManualnaPredkontaciaFA, "manuálna kontácia", "automatická kontácia")}"
            NastavTlacitka()
            ZobrazRozdiely()
            ulozenaTabulka?.Dispose()
            ' The snapshot is a full copy, so later grid edits do not alter it.
            ulozenaTabulka = tabulka.Copy
            ulozenyDovod = bDovod.Text
        Finally
            nacitavam = False
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new table on each call: Guid columns for row id and references, Decimal columns for
    ''' amounts, and strings for type and note.
    ''' </summary>
    Private Sub NaplnTabulku(ByVal riadky As IEnumerable(Of tKontacia))

        Dim dt As New DataTable()

        For Each nmc As String In {"RiadokId", "UcetOid", "HSOid", "ZakazkaOid"}
            dt.Columns.Add(nmc, GetType(Guid))
        Next

        dt.Columns.Add("Typ", GetType(String))

        For Each nmc As String In {"MaDat", "Dal", "MaDatCM", "DalCM"}
            dt.Columns.Add(nmc, GetType(Decimal))
        Next

        dt.Columns.Add("Poznamka", GetType(String))

        pracovne.Clear()
        For Each k As tKontacia In riadky
            ' Rows without an id get a new Guid so they can be keyed; a duplicate id would make
            ' Add throw.
            If k.ManualnyRiadokId = Guid.Empty Then k.ManualnyRiadokId = Guid.NewGuid
            pracovne.Add(k.ManualnyRiadokId, k)
            PridajDoTabulky(dt, k)
        Next

        ' Detach the grid first so it never points at a disposed table.
        bGrid.DataSource = Nothing
        tabulka?.Dispose()
        tabulka = dt
        ' All loaded rows start as Unchanged; zmenene is cleared because a fresh fill is not an
        ' edit.
        tabulka.AcceptChanges()
        bGrid.DataSource = tabulka
        zmenene = False

    End Sub

    ''' <summary>
    ''' References become boxed Oids or DBNull, matching the Guid columns, which allow nulls.
    ''' </summary>
    Private Shared Function OidAleboNull(ByVal obj As XPObjectObneDor) As Object
        Return If(obj Is Nothing, DBNull.Value, CObj(obj.Oid))
    End Function

    Private Shared Sub PridajDoTabulky(ByVal dt As DataTable, ByVal k As tKontacia)

        Dim rw As DataRow = dt.NewRow

        rw("RiadokId") = k.ManualnyRiadokId
        rw("UcetOid") = OidAleboNull(k.Ucet)
        rw("HSOid") = OidAleboNull(k.HS)
        rw("ZakazkaOid") = OidAleboNull(k.Zakazka)

        rw("Typ") = k.TypKontacie.ToString
        rw("MaDat") = k.MaDat
        rw("Dal") = k.Dal
        rw("MaDatCM") = k.MaDatCM
        rw("DalCM") = k.DalCM
        ' A null note is stored as an empty string, the same value HodnotaNaPorovnanie uses for
        ' null strings.
        rw("Poznamka") = If(k.Poznamka, "")

        dt.Rows.Add(rw)

    End Sub

    ''' <summary>
    ''' Writes the grid values back into the working objects in place and returns them; empty
    ''' amounts become 0 and empty references Nothing.
    ''' </summary>
    Private Function RiadkyZEditora() As List(Of tKontacia)

        Dim riadky As New List(Of tKontacia)

        If tabulka Is Nothing Then Return riadky

        For Each rw As DataRow In tabulka.Rows
            If rw.RowState = DataRowState.Deleted Then Continue For

            ' Every table row is registered in pracovne before being added, through NaplnTabulku
            ' or BarPridat, so this lookup finds it.
            Dim k As tKontacia = pracovne(CType(rw("RiadokId"), Guid))
            k.Ucet = If(rw.IsNull("UcetOid"), Nothing, editUow.GetObjectByKey(Of tUcetAnalytika)(rw("UcetOid")))
            k.HS = If(rw.IsNull("HSOid"), Nothing, editUow.GetObjectByKey(Of tHS)(rw("HSOid")))
            k.Zakazka = If(rw.IsNull("ZakazkaOid"), Nothing, editUow.GetObjectByKey(Of tPripad)(rw("ZakazkaOid")))
            k.MaDat = If(rw.IsNull("MaDat"), 0, CDec(rw("MaDat")))
            k.Dal = If(rw.IsNull("Dal"), 0, CDec(rw("Dal")))
            k.MaDatCM = If(rw.IsNull("MaDatCM"), 0, CDec(rw("MaDatCM")))
            k.DalCM = If(rw.IsNull("DalCM"), 0, CDec(rw("DalCM")))
            k.Poznamka = If(rw.IsNull("Poznamka"), "", CStr(rw("Poznamka")))
            riadky.Add(k)
        Next

        Return riadky

    End Function

    ''' <summary>
    ''' If editing is not allowed, everything is disabled and the reason is read-only. If it is
    ''' allowed with manual mode off, only enable works. With manual mode on, disable, save, row
    ''' editing and the row actions work.
    ''' </summary>
    Private Sub NastavTlacitka()

        Dim mozno As Boolean = ManualnaKontaciaSluzba.MozemUpravovat(doklad)
        Dim man As Boolean = doklad.ManualnaPredkontaciaFA

        BarZapnut.Enabled = mozno AndAlso Not man
        BarVypnut.Enabled = mozno AndAlso man
        bUlozit.Enabled = mozno AndAlso man
        BarPovodne.Enabled = bUlozit.Enabled
        BarPridat.Enabled = bUlozit.Enabled
        BarOdstranit.Enabled = bUlozit.Enabled
        bView.OptionsBehavior.Editable = bUlozit.Enabled
        bDovod.Properties.ReadOnly = Not mozno

    End Sub

    ' Odošle rozpracovaný riadok do tabuľkového zdroja. Vráti False pri neplatnej hodnote.
    Private Function DokonciEditaciuRiadka() As Boolean

        bView.CloseEditor()
        Return bView.UpdateCurrentRow

    End Function

    Private Sub ZobrazRozdiely()

        Dim riadky As List(Of tKontacia) = RiadkyZEditora()

        ' For example, MD 100 and D 80 show "rozdiel: 20.00", followed by the service's comparison
        ' with the automatic lines.
        bRozdiely.Text = $"Súčet MD: {riadky.Sum(Function(k As tKontacia) k.MaDat):n2}; D: {riadky.Sum(Function(k As tKontacia) k.Dal):n2}; rozdiel: {riadky.Sum(Function(k As tKontacia) k.MaDat - k.Dal):n2}" &
                      ControlChars.CrLf & ControlChars.CrLf & "Oproti automatickej kontácii:" & ControlChars.CrLf & ManualnaKontaciaSluzba.Rozdiely(riadky, povodne)

    End Sub

    Private Sub BarZapnut_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarZapnut.ItemClick

        If Not Info.Yn("Zapnúť manuálnu kontáciu FA?") Then Return
        ' Reloads afterwards so the status text, buttons and rows reflect manual mode.
        VykonajZmenu(Sub() ManualnaKontaciaSluzba.Aktivuj(doklad, bDovod.Text), True)

    End Sub

    Private Sub bUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bUlozit.Click

        ' An invalid cell value blocks saving.
        If Not DokonciEditaciuRiadka() Then Return

        ' No reload, because the form closes on success; DialogResult OK lets FormClosing skip the
        ' unsaved-changes prompt.
        If Not VykonajZmenu(Sub() ManualnaKontaciaSluzba.Uloz(doklad, RiadkyZEditora(), ocakavanaRevizia, bDovod.Text), False) Then Return

        Info.Oznam("Zmeny manuálnej kontácie boli uložené.")
        DialogResult = DialogResult.OK
        Close()

    End Sub

    Private Sub BarVypnut_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarVypnut.ItemClick

        If Not DokonciEditaciuRiadka() Then Return
        If Not Info.Yn("Vypnúť manuálnu kontáciu FA a vrátiť automatický výpočet?") Then Return
        VykonajZmenu(Sub() ManualnaKontaciaSluzba.Vypni(doklad, ocakavanaRevizia, bDovod.Text), True)

    End Sub

    ''' <summary>
    ''' Returns True after the action succeeds and clears the edit flag. On failure it shows the
    ''' message and returns False.
    ''' </summary>
    Private Function VykonajZmenu(ByVal akcia As Action, Optional ByVal obnovitData As Boolean = True) As Boolean

        Try
            akcia.Invoke
            zmenene = False
            If obnovitData Then Nacitaj
            Return True
        Catch ex As Exception
            Info.Vystraha(ex.Message)

            ' If the failed action left persistent objects pending in editUow, the write buttons
            ' are disabled and the user is asked to reopen the editor.
            If editUow.GetObjectsToSave.OfType(Of XPObjectObneDor)().Any(Function(o As XPObjectObneDor) CType(o.ClassInfo, DevExpress.Xpo.Metadata.XPTypeInfo).IsPersistent) Then
                BarZapnut.Enabled = False
                bUlozit.Enabled = False
                BarVypnut.Enabled = False
                bStav.Text = "Zápis sa nepodaril. Zatvorte editor a otvorte kontáciu znova."
            End If

            Return False
        End Try

    End Function

    Private Sub BarPovodne_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarPovodne.ItemClick

        If Not DokonciEditaciuRiadka() Then Return
        If Not Info.Yn("Nahradiť rozpracované riadky pôvodnou kontáciou? Zmenu potom uložte.") Then Return

        ' Builds new working objects from a fresh calculation; zmenene is set after NaplnTabulku
        ' because NaplnTabulku clears it.
        NaplnTabulku(ManualnaKontaciaSluzba.VypocitajAutomaticku(doklad))
        zmenene = True
        ZobrazRozdiely()

    End Sub

    Private Sub BarPridat_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarPridat.ItemClick

        If Not DokonciEditaciuRiadka() Then Return

        Dim zRiadkov As List(Of tKontacia) = RiadkyZEditora
        ' Header fields are copied from the first manual row, or else the first automatic line;
        ' with neither, nothing is added. Accounts and amounts stay unset for the user.
        Dim ref As tKontacia = zRiadkov.FirstOrDefault(Function(k As tKontacia) k.TypKontacie = eTypKontacie.Manualne)
        If ref Is Nothing Then ref = povodne.FirstOrDefault
        If ref Is Nothing Then Return

        Dim riadok As New tKontacia(editUow) With {.ManualnyRiadokId = Guid.NewGuid, .TypKontacie = eTypKontacie.Manualne, .Datum = ref.Datum, .ObdobieMesiac = ref.ObdobieMesiac,
                                                   .DruhDokladu = ref.DruhDokladu, .CisloDokladu = ref.CisloDokladu, .Mena = ref.Mena, .Kurz = ref.Kurz, .Organizacia = ref.Organizacia, .VS = ref.VS}
        pracovne.Add(riadok.ManualnyRiadokId, riadok)
        PridajDoTabulky(tabulka, riadok)
        zmenene = True
        ZobrazRozdiely()

    End Sub

    Private Sub BarOdstranit_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarOdstranit.ItemClick

        If Not DokonciEditaciuRiadka() Then Return

        Dim rw As DataRow = bView.GetFocusedDataRow
        If rw Is Nothing Then Return

        ' The removed row's object stays in pracovne, but RiadkyZEditora no longer returns it.
        tabulka.Rows.Remove(rw)
        zmenene = True
        ZobrazRozdiely()

    End Sub

    Private Sub bView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles bView.CellValueChanged

        ' Changes made while loading are not user edits.
        If nacitavam Then Return
        zmenene = True
        ZobrazRozdiely()

    End Sub

    Private Sub bZavriet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bZavriet.Click
        Close()
    End Sub

    ''' <summary>
    ''' Falls back to the flag without a snapshot. Otherwise it compares the reason text, which is
    ''' case-insensitive under Option Compare Text, then the row count, then each cell by position.
    ''' </summary>
    Private Function MaNeulozeneZmeny() As Boolean

        If ulozenaTabulka Is Nothing OrElse tabulka Is Nothing Then Return zmenene
        If bDovod.Text <> ulozenyDovod OrElse tabulka.Rows.Count <> ulozenaTabulka.Rows.Count Then Return True

        For i As Int32 = 0 To tabulka.Rows.Count - 1
            For Each stlp As DataColumn In tabulka.Columns
                If Not Object.Equals(HodnotaNaPorovnanie(tabulka.Rows(i), stlp), HodnotaNaPorovnanie(ulozenaTabulka.Rows(i), stlp)) Then Return True
            Next
        Next

        Return False

    End Function

    ''' <summary>
    ''' A null string counts as "" and a null decimal as 0, so an empty MaDat equals a saved 0; null
    ''' Guids stay DBNull.
    ''' </summary>
    Private Shared Function HodnotaNaPorovnanie(ByVal riadok As DataRow, ByVal stlpec As DataColumn) As Object
        If riadok.IsNull(stlpec.ColumnName) Then
            If stlpec.DataType Is GetType(String) Then Return String.Empty
            If stlpec.DataType Is GetType(Decimal) Then Return CDec(0)
        End If

        Return riadok(stlpec.ColumnName)
    End Function

    Private Sub EditManualnaKontaciaFA_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' After a successful save, there is nothing left to ask about.
        If DialogResult = DialogResult.OK Then Return
        ' A pending cell value that fails validation also leads to the prompt, even when nothing
        ' else changed.
        If DokonciEditaciuRiadka() AndAlso Not MaNeulozeneZmeny() Then Return

        If Not Info.Yn("Zatvoriť editor bez uloženia rozpracovaných zmien?") Then
            e.Cancel = True
        Else
            ' Discards the pending row edit before the form closes.
            bView.CancelUpdateCurrentRow()
        End If
    End Sub

    Private Sub UvolniData()

        If bGrid IsNot Nothing Then bGrid.DataSource = Nothing
        tabulka?.Dispose()
        ulozenaTabulka?.Dispose()
        If repoZakazky IsNot Nothing Then repoZakazky.DataSource = Nothing
        zakazkyZdroj?.Dispose()
        zakazkyZdroj = Nothing
        editUow?.Dispose()
        editUow = Nothing

    End Sub

End Class
