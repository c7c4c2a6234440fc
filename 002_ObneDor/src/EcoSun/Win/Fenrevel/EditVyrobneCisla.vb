' Shows a modal editor for the serial numbers of one stock document item. The editor keeps them in
' memory tables and writes them back to the item's unit of work only on save. The constructor
' loads the item's existing numbers into the list table. It also builds a table of free numbers
' for the item's stock card from the balance of received minus issued records per code. Adding a
' number moves it from entry into the list, and on issue it also takes it out of the free table.
' Removing a number moves it into the deleted table and back into the free table. Saving creates
' or updates one record per listed row and deletes the removed ones. It commits only when the
' caller asked for it. Option Compare Text makes the string comparisons here ignore case, such as
' the free-table match in odstranZVolnych.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form for entering serial numbers, where direction (issue or receipt) and the required count are
''' derived from the item passed to the constructor.
''' </summary>
Public Class EditVyrobneCisla


#Region "Datasety"

    ''' <summary>
    ''' One column VyrCislo holding the codes offered for picking, rebuilt by
    ''' NastavDsVolnychVyrCisel.
    ''' </summary>
    Private DsVolneVyrCisla As DataTable  'voľné výrobné čísla
    ''' <summary>
    ''' Columns id and name. For rows loaded from the item, id is the Oid of the existing record.
    ''' For rows added in the form, it is a fresh Guid, so at save najdivXpColec finds no record and
    ''' a new one is created with that Guid.
    ''' </summary>
    Private DsVyrCisla As DataTable  'použité výrobné čísla
    ''' <summary>
    ''' Same shape as DsVyrCisla. At save, only rows whose id matches a record of the item cause a
    ''' delete, so a number added and removed in the same session leaves nothing behind.
    ''' </summary>
    Private DsDeletedVyrCisla As DataTable  'odstránené výrobné čísla

#End Region

#Region "Private Variables"

    ''' <summary>
    ''' Label colour captured in the constructor so messages and the count label can return to the
    ''' default after being shown in red, purple or blue.
    ''' </summary>
    Dim lBLabel1ForeColor As Color

    ''' <summary>
    ''' Lookup that replaces the free-text entry in LayoutControlItemText when Obvofen is on;
    ''' PridajNoveCislo then reads it through LayoutControlItemText.Control.
    ''' </summary>
    Dim newControl As bLookUpEdit
    ''' <summary>
    ''' True while the combo of free numbers is the active entry, False while the text or lookup
    ''' entry is active; PrepniZadavanie keeps it in step with the visible layout item.
    ''' </summary>
    Dim Ktory_prvok As Boolean
    ''' <summary>
    ''' Set by adding and removing, and cleared at the start of a save, so FormClosing asks to save
    ''' only about unsaved edits.
    ''' </summary>
    Dim NastalaZmenaVC As Boolean = False

#End Region

#Region "Private definitions"

    'ownership
    Private ReadOnly Polozka As tPol
    ''' <summary>
    ''' Taken from the item's own session, so every record created or deleted here lands in the same
    ''' unit of work as the item.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' When False, saving only changes objects in the unit of work and leaves committing to the
    ''' caller.
    ''' </summary>
    Private ReadOnly RobitCommit As Boolean

#End Region

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

#Region "Properties"

    'pohyb položky
    Private _Pohyb As eTpoh
    ''' <summary>
    ''' Cached after the first non-zero result, because an enum tested as a Boolean is true for any
    ''' non-zero value. The type of the Fenrevel document wins. Without one, a shop document falls
    ''' back to R007, and with neither the value stays at the enum's zero value.
    ''' </summary>
    Private ReadOnly Property Pohyb As eTpoh
        Get
            If Me._Pohyb Then
                Return Me._Pohyb
            End If

            If Me.Polozka?.DokladFenrevel?.Typ?.TypPohybu IsNot Nothing Then
                Me._Pohyb = Me.Polozka.DokladFenrevel.Typ.TypPohybu.Tpoh
            End If

            If Me._Pohyb = Nothing Then
                If Me.Polozka.DokladFenrevelShop IsNot Nothing Then
                    Me._Pohyb = eTpoh.R007
                End If
            End If

            Return Me._Pohyb
        End Get
    End Property

    'požadovaný výdaj/príjem
    Private ReadOnly Property PohybVydaj As Boolean
        Get
            ' V001, VaMP and R007 are the movements whose quantity is read from the item's Vydaj.
            ' All other movements read Prijem.
            Return _
                Me.Pohyb = eTpoh.V001 Or
                Me.Pohyb = eTpoh.VaMP Or
                Me.Pohyb = eTpoh.R007
        End Get
    End Property

    'počet kusov požadovaný k zadaniu výrobných čísiel
    Private ReadOnly Property PohybKusy As Decimal
        Get
            ' Returns zero when no item was given, as happens with the designer constructor.
            If Me.Polozka Is Nothing Then Return New Decimal

            Return _
                If(Me.PohybVydaj,
                    Me.Polozka.Vydaj,
                    Me.Polozka.Prijem   'Prijem môže byť aj v mínuse, keď sa označí Izvláštna_cena v poŠP a zadá sa do vyd+
                   )
        End Get
    End Property

    'Príjem/Výdaj špecifikovaný smerom
    Private ReadOnly Property Vydaj As Boolean
        Get
            ' The sign of the quantity can flip the direction. For example, a receipt movement
            ' with Prijem = -3 gives Vydaj = True and Kusy = 3, while an issue movement with Vydaj
            ' = 2 stays an issue.
            Return _
                If(Me.PohybVydaj,
                    Me.PohybKusy >= 0,
                    Me.PohybKusy < 0
                   )

        End Get
    End Property

    'požadovaný počet kusov, ku ktorým treba zadať výrobné čísla
    Private ReadOnly Property Kusy As Decimal
        Get
            Return Math.Abs(Me.PohybKusy)
        End Get
    End Property

    'počet kusov na obrazovke
    Private ReadOnly Property DsKusy As Integer
        Get
            ' Zero before GetDs has created the table, so dajPocet and KusyOK are usable at any
            ' point.
            If Me.DsVyrCisla?.Rows Is Nothing Then Return 0
            Return Me.DsVyrCisla.Rows.Count
        End Get
    End Property

    'výrobné čísla spĺňajú potrebný počet kusov?
    Private ReadOnly Property KusyOK As Boolean
        Get
            ' Compares the decimal quantity with a whole row count, so a fractional quantity such
            ' as 2.5 can never be satisfied.
            Return Me.Kusy = Me.DsKusy
        End Get
    End Property

#End Region


#Region "Konštruktory"

    Public Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte prípadné vložené inicializácie pod volanie InitializeComponent().
    End Sub


    ''' <summary>
    ''' The order matters here. Polozka must be set before Vydaj and Kusy are read. GetDs must
    ''' create both tables before NaplnDS and NapojListBox use them. The default label colour must
    ''' be stored before dajPocet applies it.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal pPolozka As tPol, ByVal pRobitCommit As Boolean)
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form Designerom.
        Me.InitializeComponent()

        Me.Polozka = pPolozka
        Me.Uow = DirectCast(Me.Polozka.Session, UnitOfWorkEcoSun)
        Me.RobitCommit = pRobitCommit

        If Me.Vydaj Then
            Me.BTextEditPocKusov.EditValue = Me.Kusy
            Me.Text = Me.Text & "  [Výdaj]"
        Else
            Me.BTextEditPocKusov.EditValue = Me.Kusy
            Me.Text = Me.Text & "  [Príjem]"
        End If

        'overenie či treba kontrolovať na výdaj aj počet kusov
        If AplikaciaData.SpolocneAppData.Obvofen Then NastavControlVyberuVC()

        'položka
        Me.BTextEditCmat.EditValue = pPolozka.SkladKarta.Katalog.Cislo
        Me.BTextEditNazov.EditValue = pPolozka.Nazov

        Me.BTextEditSkladCislo.EditValue = pPolozka.SkladKarta.Sklad.Cislo
        Me.BTextEditSkladNazov.EditValue = pPolozka.SkladKarta.Sklad.Nazov

        ' Passed ByRef, so these calls replace the fields with newly built tables.
        Me.GetDs(Me.DsVyrCisla)
        Me.GetDs(Me.DsDeletedVyrCisla)

        Me.BLabel1.Text = ""

        'ak existuje príjem/výrobko, načítaj jeho výrobné čísla
        If Me.Polozka.Oid <> Nothing Then
            ' Existing numbers are copied into a non-loading collection so NaplnDS can walk them;
            ' a new item, with an empty Oid, starts with an empty list.
            Dim ListPolVyr As New XPCollectionSun(Of tVyrobneCislo)(Me.Uow, False)

            For Each tPolVyr As tVyrobneCislo In pPolozka.VyrobneCisla
                ListPolVyr.Add(tPolVyr)
            Next

            Me.NaplnDS(Me.DsVyrCisla, ListPolVyr, "Kod")

        End If

        Me.NapojListBox(Me.DsVyrCisla, Me.BListBox1)

        Me.lBLabel1ForeColor = Me.BLabel1.ForeColor

        ' Each call builds a fresh free table. With Obvofen on, the lookup created above keeps the
        ' table from its own call, and the combo is bound to this later one.
        Me.NastavDsVolnychVyrCisel(Me.BComboBoxEdit1)

        Me.dajPocet()

    End Sub

    ''' <summary>
    ''' Puts a lookup in place of the free-text entry so Obvofen entry picks only from offered
    ''' codes.
    ''' </summary>
    Private Sub NastavControlVyberuVC()

        Me.newControl = New bLookUpEdit
        Me.BLayoutControl1.ReplaceLayoutControl(Me.LayoutControlItemText, Me.newControl)

        Me.NastavDsVolnychVyrCisel(Me.newControl)
    End Sub

    ''' <summary>
    ''' Groups every record of the card by code and keeps codes whose received minus issued balance
    ''' is above zero. For example, a code received twice and issued once has balance 1 and is
    ''' offered; one received once and issued once has 0 and is not. For each code one matching
    ''' record is fetched, and only its Kod is used afterwards.
    ''' </summary>
    Private Function DajZoznamVolnychVyrCisel(lkarta As tKarta) As XPCollectionSun(Of tVyrobneCislo)

        Dim ListVolneVyrCisla As XPCollectionSun(Of tVyrobneCislo)

        Dim querryCisla As New XPQuery(Of tVyrobneCislo)(Me.Uow)

        Dim DokPohyb = From ZonVyrbnychCisiel In querryCisla
                       Where ZonVyrbnychCisiel.KartaOid = lkarta.Oid
                       Group ZonVyrbnychCisiel By Kod = ZonVyrbnychCisiel.Kod Into g = Group
                       Select Kod, sVolne = g.Sum(Function(inv) inv.Prijem) - g.Sum(Function(inv) inv.Vydaj)

        Dim PomVolneVyrCisla As List(Of String)

        PomVolneVyrCisla = (From PomVyrbnychCisiel In DokPohyb
            Where PomVyrbnychCisiel.sVolne > 0
            Select PomVyrbnychCisiel.Kod).ToList

        ListVolneVyrCisla = New XPCollectionSun(Of tVyrobneCislo)(Me.Uow, False)
        For Each VC As String In PomVolneVyrCisla
            ' FindObject returns a single record for the code and card; its Oid is then used to
            ' load that object from the unit of work.
            ListVolneVyrCisla.Add(Me.Uow.FindObjectByOid(Of tVyrobneCislo)(
                Me.Uow.FindObject(Of tVyrobneCislo)(
                    CriteriaOperator.Parse("Kod = ? And KartaOid = ?", VC, lkarta.Oid)).Oid, False))
        Next

        DajZoznamVolnychVyrCisel = ListVolneVyrCisla
    End Function


    ''' <summary>
    ''' Obvofen offers only codes whose balance equals pohyb exactly. An issue (1) offers numbers in
    ''' stock, and a receipt (0) offers numbers already issued out. A balance of 2 or -1 is never
    ''' offered.
    ''' </summary>
    Private Function DajVolneVyrCislaObvofen(lkarta As tKarta, pohyb As Integer) As XPCollectionSun(Of tVyrobneCislo)

        Dim ListVolneVyrCisla As XPCollectionSun(Of tVyrobneCislo)

        Dim querryCisla As New XPQuery(Of tVyrobneCislo)(Me.Uow)

        Dim DokPohyb = From ZonVyrbnychCisiel In querryCisla
                       Where ZonVyrbnychCisiel.KartaOid = lkarta.Oid
                       Group ZonVyrbnychCisiel By Kod = ZonVyrbnychCisiel.Kod Into g = Group
                       Select Kod, sVolne = g.Sum(Function(inv) inv.Prijem) - g.Sum(Function(inv) inv.Vydaj)

        Dim PomVolneVyrCisla As New List(Of String)

        ' Uses the same per-code balance as DajZoznamVolnychVyrCisel, but keeps codes whose
        ' balance equals the passed value instead of codes above zero.
        PomVolneVyrCisla = (From PomVyrbnychCisiel In DokPohyb
            Where PomVyrbnychCisiel.sVolne = pohyb
            Select PomVyrbnychCisiel.Kod).ToList

        ListVolneVyrCisla = New XPCollectionSun(Of tVyrobneCislo)(Me.Uow, False)
        For Each VC As String In PomVolneVyrCisla
            ListVolneVyrCisla.Add(Me.Uow.FindObjectByOid(Of tVyrobneCislo)(
                Me.Uow.FindObject(Of tVyrobneCislo)(
                    CriteriaOperator.Parse("Kod = ? And KartaOid = ?", VC, lkarta.Oid)).Oid, False))
        Next

        DajVolneVyrCislaObvofen = ListVolneVyrCisla
    End Function

    'naplnenie dátového zdroja
    Private Sub NastavDsVolnychVyrCisel(control As bLookUpEdit)

        ' Display and value both use VyrCislo, so the control's EditValue is the code string that
        ' PridajNoveCislo casts to String.
        Me.DsVolneVyrCisla = New DataTable

        Me.DsVolneVyrCisla.Columns.Add(New DataColumn("VyrCislo", Type.GetType("System.String")))

        Dim listVolneVyrCisla As New XPCollectionSun(Of tVyrobneCislo)(Me.Uow, False)
        ' Obvofen passes 1 for issue and 0 for receipt; otherwise every code with a positive
        ' balance is offered regardless of direction.
        If AplikaciaData.SpolocneAppData.Obvofen Then
            If Me.Vydaj Then
                listVolneVyrCisla = Me.DajVolneVyrCislaObvofen(Me.Polozka.SkladKarta, 1)
            Else    'Prijem 
                listVolneVyrCisla = Me.DajVolneVyrCislaObvofen(Me.Polozka.SkladKarta, 0)
            End If

        Else
            listVolneVyrCisla = Me.DajZoznamVolnychVyrCisel(Me.Polozka.SkladKarta)
        End If


        For Each VolneCislo As tVyrobneCislo In listVolneVyrCisla
            Me.DsVolneVyrCisla.Rows.Add(
                VolneCislo.Kod
            )
        Next

        control.NoUpAndDown = False
        control.Properties.ValueMember = "VyrCislo"
        control.Properties.DisplayMember = "VyrCislo"
        control.Properties.DataSource = Me.DsVolneVyrCisla

    End Sub

#End Region

#Region "Nastavovanie stavu objektov"

    ''' <summary>
    ''' In view mode (Zobraz), all buttons that change the list or save are disabled after the base
    ''' class has set its own read-only state.
    ''' </summary>
    Public Overrides Sub NastavReadOnlyPrvky(lEditMod As EditMod)
        MyBase.NastavReadOnlyPrvky(lEditMod)

        If Me.FormEditMod = ObneDor.Fw.Win.EditMod.Zobraz Then
            Me.BSimpleButtonAdd.Enabled = False
            Me.BSimpleButtonRemove.Enabled = False
            Me.BSimpleButtonRemoveAll.Enabled = False
            Me.BSimpleButtonUloz.Enabled = False
        End If

    End Sub

#End Region


#Region "Keydown listboxov"

    ''' <summary>
    ''' Down moves into the list and Up moves to the save button. Enter adds the typed number except
    ''' in view mode, and e.Handled keeps the key from also reaching the control.
    ''' </summary>
    Private Sub BTextEdit1_Keydown(sender As Object, e As KeyEventArgs) Handles BTextEdit1.KeyDown

        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                Me.BListBox1.Select()
            Case Keys.Up
                e.Handled = True
                Me.BSimpleButtonUloz.Select()
            Case Keys.Enter
                If Me.FormEditMod <> ObneDor.Fw.Win.EditMod.Zobraz Then
                    e.Handled = True
                    Me.PridajNoveCislo()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Each key is acted on only while the popup is closed, so the arrows and Enter still work
    ''' inside an open dropdown.
    ''' </summary>
    Private Sub BComboBoxEdit1_Keydown(sender As Object, e As KeyEventArgs) Handles BComboBoxEdit1.KeyDown

        Select Case e.KeyCode
            Case Keys.Down
                If Not Me.BComboBoxEdit1.IsPopupOpen Then
                    e.Handled = True
                    Me.BListBox1.Select()
                End If
            Case Keys.Up
                If Not Me.BComboBoxEdit1.IsPopupOpen Then
                    e.Handled = True
                    Me.BSimpleButtonUloz.Select()
                End If
            Case Keys.Enter
                If Me.FormEditMod <> ObneDor.Fw.Win.EditMod.Zobraz Then
                    If Not Me.BComboBoxEdit1.IsPopupOpen Then
                        e.Handled = True
                        Me.PridajNoveCislo()
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Down on the last row jumps to the save button. Up on the first row returns to whichever
    ''' entry control is active according to Ktory_prvok.
    ''' </summary>
    Private Sub BListBox1_Keydown(sender As Object, e As KeyEventArgs) Handles BListBox1.KeyDown

        Select Case e.KeyCode

            Case Keys.Down
                If Me.BListBox1.SelectedIndex = Me.DsVyrCisla.Rows.Count - 1 Then
                    e.Handled = True
                    Me.BSimpleButtonUloz.Select()
                End If

                Return
            Case Keys.Up
                If Me.BListBox1.SelectedIndex = 0 Then
                    e.Handled = True
                    If Me.Ktory_prvok Then
                        Me.BComboBoxEdit1.Select()
                    Else
                        Me.BTextEdit1.Select()
                    End If
                End If

        End Select

    End Sub

#End Region


#Region "Listboxy-naplnenie a napojenie"

    ''' <summary>
    ''' Both list tables share this two-column shape. CaseSensitive = False makes the name filter in
    ''' ZistiCiUzJevZoznemAPridaj treat codes differing only in case as duplicates.
    ''' </summary>
    Private Sub GetDs(ByRef ds As DataTable)

        ds = New DataTable
        ds.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn("name", Type.GetType("System.String")))
        ds.CaseSensitive = False

    End Sub

    ' naplneni DS pre napojenie na Listbox (TextEdit1, Listbox1)
    Private Sub NaplnDS(ds As DataTable, XpObj As XPCollectionSun(Of tVyrobneCislo), Zobraovacistlpec As String)

        For Each cr As XPObjectObneDor In XpObj

            ' The member named by Zobraovacistlpec is trimmed before display, while the Oid string
            ' becomes the row id later parsed back with Guid.Parse at save.
            Dim skratenacislotabu As String = cr.GetMemberValue(Zobraovacistlpec).ToString.Trim
            Dim id As String = cr.Oid.ToString
            ds.Rows.Add(id, skratenacislotabu)
        Next

    End Sub

    ' naplnenie Listboxov
    Private Sub NapojListBox(ds As DataTable, lKtoryListBox As bListBox)

        ' Multi-extended selection lets OdoberCislo remove several rows at once; rows show name
        ' and carry id as value, sorted ascending.
        lKtoryListBox.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lKtoryListBox.MultiColumn = False
        lKtoryListBox.SelectionMode = SelectionMode.MultiExtended
        lKtoryListBox.SortOrder = SortOrder.Ascending
        lKtoryListBox.DisplayMember = "name"
        lKtoryListBox.ValueMember = "id"
        lKtoryListBox.ColumnWidth = lKtoryListBox.Width * 2
        lKtoryListBox.DataSource = ds

    End Sub

#End Region

#Region "Prida pomocou button1"

    ''' <summary>
    ''' Reads the code from the combo or from the control in LayoutControlItemText (a lookup under
    ''' Obvofen, otherwise a text edit). It then adds the code and puts focus back with the text
    ''' selected so the next number can be typed over it.
    ''' </summary>
    Private Sub PridajNoveCislo()

        'vloženie výrobného čísla do listboxu

        Dim pomVyrcis As String = ""

        If Me.Ktory_prvok = True Then
            pomVyrcis = CType(Me.BComboBoxEdit1.EditValue, String)
        Else
            If AplikaciaData.SpolocneAppData.Obvofen Then
                pomVyrcis = CType(CType(Me.LayoutControlItemText.Control, bLookUpEdit).EditValue, String)
            Else
                pomVyrcis = CType(CType(Me.LayoutControlItemText.Control, bTextEdit).EditValue, String)
            End If


        End If

        Me.ZistiCiUzJevZoznemAPridaj(pomVyrcis, Me.DsVyrCisla)

        If Me.Ktory_prvok Then
            Me.BComboBoxEdit1.SelectAll()
            Me.BComboBoxEdit1.Select()
        Else
            Me.BTextEdit1.SelectAll()
            Me.BTextEdit1.Select()
        End If

        If Me.Vydaj Then

            ' When issuing from the combo, the value is cleared and the dropdown reopens while
            ' numbers are still missing, allowing numbers to be picked one after another.
            If Me.Ktory_prvok Then
                Me.BComboBoxEdit1.EditValue = Nothing
                If Not Me.KusyOK Then Me.BComboBoxEdit1.ShowPopup()
            End If

        End If

        NastalaZmenaVC = True

        Me.dajPocet()
    End Sub


    Private Sub BSimpleButtonAdd_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAdd.Click

        Me.PridajNoveCislo()

    End Sub

    ''' <summary>
    ''' An empty or Nothing code is ignored. Otherwise the code is matched by name against the list,
    ''' with single quotes doubled for the filter syntax, so O'1 becomes the filter name ='O''1'.
    ''' </summary>
    Private Sub ZistiCiUzJevZoznemAPridaj(lpomVyrcis As String, lDsVyrCisla As DataTable)

        If Not String.IsNullOrEmpty(lpomVyrcis) Then

            Me.BLabel1.Text = ""
            Me.BLabel1.ForeColor = lBLabel1ForeColor

            Dim duplicita As Boolean = False

            Dim boolPoleVybranejKarty As DataRow() = lDsVyrCisla.Select("name ='" & lpomVyrcis.Replace("'", "''") & "'")

            Dim daJeVyrCislo As Boolean = False

            If boolPoleVybranejKarty.Count = 0 Then
                daJeVyrCislo = False
            Else
                daJeVyrCislo = True
            End If


            ' The check against other documents runs only for free-text entry outside Obvofen, and
            ' only for a code not already in the list. Codes picked from the free list need no
            ' such check.
            If Me.Ktory_prvok = False Then 'Text (iná karta existuje)
                If Not AplikaciaData.SpolocneAppData.Obvofen Then
                    If Not daJeVyrCislo Then

                        If Me.NajdiUzZadaneVC(lpomVyrcis) Then
                            duplicita = True
                            Me.BLabel1.Text = "Existujúce výrobné číslo!"
                            Me.BLabel1.ForeColor = Color.Purple
                        Else
                            daJeVyrCislo = False
                        End If


                    End If

                End If
            End If


            If duplicita = False Then
                If Not daJeVyrCislo Then

                    ' New rows get a fresh Guid as id, which later marks them as records to create
                    ' at save.
                    lDsVyrCisla.Rows.Add(
                            System.Guid.NewGuid,
                            lpomVyrcis
                        )

                    Me.BLabel1.Text = ""
                    Me.BLabel1.ForeColor = lBLabel1ForeColor

                    ' Re-queried so the selection step below can find the row just added.
                    boolPoleVybranejKarty = lDsVyrCisla.Select("name ='" & lpomVyrcis.Replace("'", "''") & "'")

                    If Me.Vydaj Then
                        ' On issue the number leaves the free table so it cannot be picked a
                        ' second time.
                        Me.odstranZVolnych(lpomVyrcis)

                    End If

                Else
                    ' Red marks a code already in this list, while purple above marks one used on
                    ' other documents that the user declined to reuse.
                    Me.BLabel1.Text = "Duplicitné výrobné číslo!"
                    Me.BLabel1.ForeColor = Color.Red
                End If

            End If

            ' Selects the added row, or the existing row when the code was already listed.
            If duplicita = False Then
                Dim index As Integer = lDsVyrCisla.Rows.IndexOf(boolPoleVybranejKarty(0))
                Me.BListBox1.SelectedIndex = index
            End If

        End If

    End Sub

    ''' <summary>
    ''' Finds any record with this code on the same card, whatever its balance. If one exists, it
    ''' offers to show the documents using it and then asks whether to use it anyway. It returns
    ''' True only when the user declines, which blocks the add.
    ''' </summary>
    Private Function NajdiUzZadaneVC(lpomVyrcis As String) As Boolean

        Dim cislo As String = lpomVyrcis

        Dim duplicita As Boolean = False

        Dim lkarta As tKarta = Me.Polozka.SkladKarta

        Dim querryCisla As New XPQuery(Of tVyrobneCislo)(Me.Uow)

        Dim DokPohyb = From vyrobneCislo In querryCisla
                       Where vyrobneCislo.KartaOid = lkarta.Oid And
                             vyrobneCislo.Kod = cislo
                       Group vyrobneCislo By Kod = vyrobneCislo.Kod Into g = Group
                       Select Kod, sVolne = g.Sum(Function(inv) inv.Prijem) - g.Sum(Function(inv) inv.Vydaj)

        If DokPohyb.Count > 0 Then
            duplicita = True

            If ObneDor.Fw.Win.Info.Yn(
                    "Výrobné čislo " & cislo & " je už použité na iných dokladoch",
                    "Zobraziť príslušné doklady?") Then
                Me.ZobrazGridVyrobnychCisel(cislo)
            End If

            If ObneDor.Fw.Win.Info.Yn(
                    "Chcete aj napriek tomu výrobné číslo " & cislo & " použiť na tomto doklade?") Then

                duplicita = False

            Else            'nechce pokračovať v zadávaní výrobného čisla
                duplicita = True
            End If

        End If

        Return duplicita
    End Function

#End Region

#Region "Odoberanie z Listboxov"

    Private Sub BListBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles BListBox1.KeyUp

        If Me.FormEditMod <> ObneDor.Fw.Win.EditMod.Zobraz Then

            If e.KeyCode = Keys.Delete Then
                If Me.BSimpleButtonRemove.Enabled Then Me.OdoberCislo()
            End If

            If e.Control = True And e.Alt = False Then
                Select Case e.KeyCode
                    Case Keys.Delete
                        If Me.BSimpleButtonRemoveAll.Enabled Then
                            Me.VymazVsetkyVC()
                        End If


                    Case Keys.I
                        If Me.BSimpleButtonInfo.Enabled Then Me.ZobrazGridVyrobnychCisel("")
                End Select
            End If

        End If

    End Sub

    ''' <summary>
    ''' An explicit code lets a number not yet in the list be shown, as NajdiUzZadaneVC does; with
    ''' an empty argument the first selected row's name is used.
    ''' </summary>
    Private Sub ZobrazGridVyrobnychCisel(inecislo As String)

        Dim cislo As String = ""

        'aby sa dalo cez grid volat aj neprevzate čísla
        If Not String.IsNullOrEmpty(inecislo) Then
            cislo = inecislo
        Else
            cislo = Me.BListBox1.SelectedItems.Item(0).Row.Item("name")
        End If


        If Not String.IsNullOrEmpty(cislo) Then


            'a. nacitanie formulara - property zobrazenia
            If Me.Polozka.SkladKarta IsNot Nothing AndAlso Me.Polozka.SkladKarta.Katalog IsNot Nothing Then

                ' Opened modally only when the item has a stock card with a catalog, since the
                ' grid is built for that catalog.
                Dim lformEditVyroboneCisla As New GridVyrobnychCisel(Me.AplikaciaWin, Me.Polozka.SkladKarta.Katalog, cislo)
                lformEditVyroboneCisla.ShowDialog()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Removes only the first matching row. Exit For also ends the enumeration right after the
    ''' collection has been changed.
    ''' </summary>
    Private Sub odstranZVolnych(lpomVyrcis As String)

        For Each rowin As DataRow In Me.DsVolneVyrCisla.Rows

            If CStr(rowin("VyrCislo")) = lpomVyrcis Then
                Me.DsVolneVyrCisla.Rows.Remove(rowin)
                Exit For
            End If
        Next

    End Sub

    ' odstránenie vybraných
    Private Sub OdoberCislo()

        ' One selected row is removed without asking. Any other count, zero included, asks first.
        ' Zero selected rows, if confirmed, removes nothing.
        Dim ibool As Boolean = False
        Dim posledniindex As Integer = Me.BListBox1.SelectedIndex

        Dim rowin As DataRowView

        Dim rowcount As Integer = Me.BListBox1.SelectedItems.Count

        If rowcount > 0 And rowcount = 1 Then
            ibool = True
        Else
            If ObneDor.Fw.Win.Info.Yn(
                    "Naozaj zmazať " & rowcount.ToString & " záznamov?") Then
                ibool = True
            End If
        End If


        If ibool Then

            NastalaZmenaVC = True

            ' Rows are gathered into an array first and removed afterwards, because removing them
            ' from DsVyrCisla while walking SelectedItems would change the collection being
            ' enumerated.
            Dim rowindx(rowcount - 1) As DataRow
            Dim i As Integer = 0

            For Each rowin In Me.BListBox1.SelectedItems

                DsDeletedVyrCisla.Rows.Add(rowin.Row("id"), rowin.Row("name"))

                ' Removed numbers become free again so they can be picked anew in this session.
                Me.DsVolneVyrCisla.Rows.Add(rowin.Row("name"))

                rowindx(i) = rowin.Row
                i += 1

            Next

            For Each rrin As DataRow In rowindx
                Me.DsVyrCisla.Rows.Remove(rrin)
            Next

        End If

        Me.BListBox1.Select()

        Me.dajPocet()

        ' Rebinds the combo so it lists the numbers just returned to the free table.
        Me.BComboBoxEdit1.Properties.DataSource = Me.DsVolneVyrCisla

    End Sub

    Private Sub BListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BListBox1.SelectedIndexChanged
        'button1-text

        If Me.BListBox1.SelectedItems.Count > 1 Then
            Me.BSimpleButtonRemove.Text = "Zmazať vybrané"
        Else
            Me.BSimpleButtonRemove.Text = "Zmazať aktuálne"
        End If

    End Sub

#End Region

#Region "Button Uloz_Click and Zrus_Click "

    Private Sub BSimpleButtonUloz_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUloz.Click

        ' Closes only after a successful save; the save clears NastalaZmenaVC, so the closing
        ' handler does not ask again.
        If Not Me.UlozPolozkyVyrCis Then Return

        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click

        Me.Close()

    End Sub

#End Region


#Region "UloženieVC_Click"

    ''' <summary>
    ''' Unsaved edits prompt a save, and a failed save cancels the close. When serial numbers are
    ''' mandatory, a count mismatch sets DialogResult to Cancel so the caller can tell the count was
    ''' not met.
    ''' </summary>
    Private Sub EditVyrobneCisla_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim result As DialogResult = DialogResult.OK

        If NastalaZmenaVC Then

            If ObneDor.Fw.Win.Info.Yn(
                        "Chcete uložiť zmenené údaje?") Then

                If Not Me.UlozPolozkyVyrCis Then
                    e.Cancel = True
                End If

            End If

        End If

        If ADE.Nastavenia.GlobalOasis.VyrCisPovinne Then
            'ak sa zataž musí nastaviť pri zatažení correctný počet kusov
            If Not Me.KusyOK Then result = DialogResult.Cancel
        End If


        Me.DialogResult = result

    End Sub

    ''' <summary>
    ''' When the count differs from the required one, a mandatory setting stops the save with a
    ''' warning; otherwise the user confirms going on. Each listed row then becomes a record with
    ''' its direction and code, and each removed row that belongs to the item is deleted.
    ''' </summary>
    Private Function UlozPolozkyVyrCis() As Boolean

        'kontrola počtu položiek 
        If Not Me.KusyOK Then
            'ak sa zataž musí nastaviť pri zatažení correctný počet kusov
            If ADE.Nastavenia.GlobalOasis.VyrCisPovinne Then

                ObneDor.Fw.Win.Info.Vystraha(
                        String.Format("Počet zadaných výrobných čísiel ({0}) je iný ako na doklade ({1})!", Me.DsKusy, Me.Kusy)
                    )

                Return False
            End If

            If Not ObneDor.Fw.Win.Info.Yn(
                    String.Format("Počet zadaných výrobných čísiel ({0}) je iný ako na doklade ({1})!", Me.DsKusy, Me.Kusy),
                    "Pokračovať v zápise dát?"
                    ) Then
                Return False
            End If
        End If


        NastalaZmenaVC = False

        Dim pVyrobneCislo As tVyrobneCislo
        Dim pVyrobneCisloid As System.Guid

        For Each arowpol As DataRow In Me.DsVyrCisla.Rows

            ' Parses the row id back to a Guid, so the id column must always hold Guid text, which
            ' both NaplnDS and the add path provide.
            pVyrobneCisloid = System.Guid.Parse(arowpol.Item("id"))
            pVyrobneCislo = Me.najdivXpColec(pVyrobneCisloid)

            If pVyrobneCislo Is Nothing Then

                pVyrobneCislo = New tVyrobneCislo(Me.Uow)
                pVyrobneCislo.Oid = pVyrobneCisloid

                ' A new item gets an Oid here so the new record can point to it through
                ' PolozkaOid.
                If Me.Polozka.Oid = Nothing Then Me.Polozka.Oid = System.Guid.NewGuid

                pVyrobneCislo.PolozkaOid = Me.Polozka.Oid
                pVyrobneCislo.KartaOid = Me.Polozka.SkladKarta.Oid
                pVyrobneCislo.KatalogOid = Me.Polozka.Katalog.Oid
                pVyrobneCislo.RokZdroja = Me.Uow.AplikaciaData.ROT.AppRok.Rok

            End If

            ' Each record counts as a single piece, 1 in Vydaj or Prijem, and the per-code balance
            ' queries sum these values.
            If Me.Vydaj Then
                pVyrobneCislo.Vydaj = 1
                pVyrobneCislo.Prijem = 0
            Else
                pVyrobneCislo.Vydaj = 0
                pVyrobneCislo.Prijem = 1
            End If

            pVyrobneCislo.Kod = arowpol.Item("name")

        Next

        Dim pVyrobneCislo_o As tVyrobneCislo
        Dim pVyrobneCisloid_o As System.Guid

        For Each arowpol As DataRow In Me.DsDeletedVyrCisla.Rows

            pVyrobneCisloid_o = System.Guid.Parse(arowpol.Item("id"))
            pVyrobneCislo_o = Me.najdivXpColec(pVyrobneCisloid_o)

            ' Rows added and removed in this session have ids not found among the item's records,
            ' so they need no delete.
            If pVyrobneCislo_o IsNot Nothing Then
                pVyrobneCislo_o.Delete()
            End If

        Next


        If Me.RobitCommit Then


            ' When the item has a counterpart item (ProtiOid) that can be found, ZrovnajVC is
            ' called with it before committing, so both are written in the same commit.
            If Me.Polozka.ProtiOid <> Nothing Then
                Dim Protipolozka As tPolFS = CType(Me.Uow.FindObject(GetType(tPolFS), CriteriaOperator.Parse("Oid=?", Me.Polozka.ProtiOid)), tPolFS)
                If Protipolozka IsNot Nothing Then
                    Me.Polozka.ZrovnajVC(Protipolozka)
                End If
            End If

            ' zápis

            Me.Uow.CommitChanges()
        End If

        Return True

    End Function

    ''' <summary>
    ''' Escape and Ctrl+Enter both trigger the cancel button, which closes the form through
    ''' FormClosing.
    ''' </summary>
    Private Sub LoginFormDP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.Escape Then
            Me.BSimpleButtonZrus.PerformClick()
        End If

        If e.Control And e.KeyCode = Keys.Return Then
            Me.BSimpleButtonZrus.PerformClick()
        End If


    End Sub

#End Region


#Region "Pomocné subrutiny"

    ''' <summary>
    ''' Builds the count label. For example, with Kusy = 5 and three rows it reads "3 výrobné čísla
    ''' - treba zadať ešte 2 výrobné čísla" in blue. Too many rows show in red, and an exact match
    ''' adds " - OK" in the default colour.
    ''' </summary>
    Private Sub dajPocet()

        Me.BLabel2.Text = String.Format("{0} {1}", Me.DsKusy, Me.FormatTextVC(Me.DsKusy))

        If Me.DsKusy = Me.Kusy Then
            Me.BLabel2.Text = Me.BLabel2.Text & " - OK"
            Me.BLabel2.ForeColor = Me.lBLabel1ForeColor
        ElseIf Me.DsKusy > Me.Kusy Then
            Me.BLabel2.Text = String.Format("{0} presahuje počet položiek {1}", Me.BLabel2.Text, Me.Kusy)
            Me.BLabel2.ForeColor = Color.Red
        ElseIf Me.DsKusy < Me.Kusy Then
            Me.BLabel2.Text = String.Format("{0} - treba zadať ešte {1} {2}", Me.BLabel2.Text, Me.Kusy - Me.DsKusy, Me.FormatTextVC(Convert.ToInt32(Me.Kusy) - Me.DsKusy))
            Me.BLabel2.ForeColor = Color.Blue
        End If

        ' Remove, remove-all and info need at least one row in the list.
        Me.BSimpleButtonRemove.Enabled = Me.DsKusy > 0
        Me.BSimpleButtonRemoveAll.Enabled = Me.DsKusy > 0
        Me.BSimpleButtonInfo.Enabled = Me.DsKusy > 0

    End Sub

    ''' <summary>
    ''' Picks the Slovak word form by count: 1 takes one form, 2 to 4 another, and 0 or 5 and more a
    ''' third.
    ''' </summary>
    Private Function FormatTextVC(lpocetcisel As Integer) As String

        Select Case lpocetcisel

            Case 1
                FormatTextVC = "výrobné číslo"

            Case 2 To 4
                FormatTextVC = "výrobné čísla"

            Case Else
                FormatTextVC = "výrobných čísel"

        End Select

    End Function

    ''' <summary>
    ''' Searches the item's own records linearly. Nothing means the row has no stored record yet, so
    ''' it is new.
    ''' </summary>
    Private Function najdivXpColec(lRowOid As System.Guid) As tVyrobneCislo

        najdivXpColec = Nothing

        For Each vyrcis As tVyrobneCislo In Me.Polozka.VyrobneCisla
            If vyrcis.Oid = lRowOid Then
                Return vyrcis
            End If
        Next vyrcis

    End Function

#End Region

    Private Sub BSimpleButtonRemove_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRemove.Click

        Me.OdoberCislo()

    End Sub


    ''' <summary>
    ''' After confirmation, every row goes to the deleted table and back to the free table before
    ''' the list is cleared, so the save deletes the stored records.
    ''' </summary>
    Private Sub VymazVsetkyVC()

        If ObneDor.Fw.Win.Info.Yn(
            "Naozaj zmazať zoznam všetkých výrobných čísel") Then

            For Each rowin As DataRow In Me.DsVyrCisla.Rows
                DsDeletedVyrCisla.Rows.Add(rowin("id"), rowin("name"))
                Me.DsVolneVyrCisla.Rows.Add(rowin("name"))
            Next

            NastalaZmenaVC = True
            Me.DsVyrCisla.Clear()
            Me.BLabel1.Text = ""

            Me.dajPocet()

            Me.BComboBoxEdit1.Properties.DataSource = Me.DsVolneVyrCisla

        End If

    End Sub

    Private Sub BSimpleButtonRemoveAll_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRemoveAll.Click

        Me.VymazVsetkyVC()

    End Sub


    ''' <summary>
    ''' Only the two list tables are cleared and disposed when the form closes.
    ''' </summary>
    Private Sub EditVyrobneCisla_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.DsVyrCisla.Clear()
        Me.DsVyrCisla.Dispose()
        Me.DsDeletedVyrCisla.Clear()
        Me.DsDeletedVyrCisla.Dispose()
    End Sub


    ''' <summary>
    ''' Issue shows the switch item and starts with the combo of free numbers, while receipt hides
    ''' the switch and starts with typed entry.
    ''' </summary>
    Private Sub EditVyrobneCisla_Load(sender As Object, e As EventArgs) Handles Me.Load

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return

        If Me.Vydaj Then
            Me.LayoutControlItemZmena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.PrepniZadavanie(True)
        Else
            Me.LayoutControlItemZmena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.PrepniZadavanie(False)
        End If

    End Sub

    ''' <summary>
    ''' Shows one entry item and hides the other, updates Ktory_prvok to match and focuses the
    ''' visible control.
    ''' </summary>
    Private Sub PrepniZadavanie(zamenitAko As Boolean)

        If zamenitAko Then
            Me.LayoutControlItemCombo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItemText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.Ktory_prvok = True
            Me.BComboBoxEdit1.Select()
        Else
            Me.LayoutControlItemCombo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.Ktory_prvok = False
            Me.BTextEdit1.Select()
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        Me.PrepniZadavanie(Not Me.Ktory_prvok)

    End Sub

    Private Sub BSimpleButtonInfo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonInfo.Click

        Me.ZobrazGridVyrobnychCisel("")

    End Sub

End Class
End Namespace
