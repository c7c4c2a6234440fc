' Shows a dialog for choosing which phone numbers, e-mails and addresses of a task's organization
' are attached to the task as contact-info records. The constructor stores the task and calls
' InitProperties. InitProperties builds three string DataTables with id, name, selected and Users
' columns, fills them from the organization and from stored manual entries, and binds each to a
' checked list box whose check marks follow the selected column. While the dialog is open, checks
' and typed values change only these tables. On save, NaplnUdajZListBoxu reconciles each box with
' ParentObject.KontaktInfo, the session is committed only when MozemCommit is set, and closing
' refreshes the calling panel.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

'''<summary>
'''som na to aby som vybral kontaktne udaje na zobrazeni.
'''</summary>
''' <remarks></remarks>
Public Class EditKontaktUdajeListBox
    Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' When true, saving commits EditUnitOfWork; when false, Load makes BSimpleButton2 visible and
    ''' saved changes stay uncommitted in the task's session.
    ''' </summary>
    Dim MozemCommit As Boolean
    ''' <summary>
    ''' Optional calling panel; on closing it is refreshed only if its pomParentObject equals
    ''' ParentObject.
    ''' </summary>
    Dim VolanyPanel As uPanelTokenKC
    Dim ktoryTyp As eTypUcastnika
    Dim CriteriaOsoby As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    ''' <summary>
    ''' Task whose KontaktInfo collection is read when filling the lists and rewritten on save.
    ''' </summary>
    Dim ParentObject As tUloha
    Dim EditUnitOfWork As UnitOfWorkEcoSun

    ''' <summary>
    ''' Column names shared by GetDs, the list-box bindings and every row lookup; the Users column
    ''' holds "X" for manually entered values, which have no organization object behind them.
    ''' </summary>
    Const IdDS As String = "id"
    Const SelectedDS As String = "selected"
    Const NameDS As String = "name"
    Const UsersDS As String = "Users"
    Dim DSTelefCisla As DataTable
    Dim DSEmaily As DataTable
    Dim DSAdresy As DataTable
    ''' <summary>
    ''' True while NastavChcecked sets check states in code, so the ItemCheck handlers do not write
    ''' those states back into the selected column.
    ''' </summary>
    Dim rozimZmenu As Boolean = False
    ''' <summary>
    ''' With this constructor no task is given and InitProperties is not run, so the tables and
    ''' ParentObject stay Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' This call is required by the Windows Form Designer.
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before InitProperties because InitProperties binds the
    ''' designer-created list boxes.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentObject As XPObjectObneDor, ByVal lMozemCommit As Boolean, ByVal lVolanyPanel As uPanelTokenKC)
        ' This call is required by the Windows Form Designer.
        MyBase.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' New tKontaktInfo objects are created in the task's own session, so one commit of this
        ' unit of work also stores everything else pending in that session.
        Me.EditUnitOfWork = ParentObject.Session

        With ParentObject
            ' Telefony is filled with mamUz True and Mobily with False, so manual phone entries
            ' are appended to the table only once rather than after each collection.
            GetDs(DSTelefCisla)
            If Not .Organizacia Is Nothing Then
                NaplnDS(DSTelefCisla, .Organizacia.Telefony, "Cislo", eTypKontaktInfo.Telefon, True, True) 'mamUz=True lebo v Telefon v Organizacii je uz ksetup nacitane
                NaplnDS(DSTelefCisla, .Organizacia.Mobily, "Cislo", eTypKontaktInfo.Telefon, False, True)
            End If
            ' The table is bound even when there is no organization, so an empty list can still
            ' receive typed values.
            NapojListBox(DSTelefCisla, Me.BListBoxTelefCisla)


            GetDs(DSEmaily)
            If Not .Organizacia Is Nothing Then NaplnDS(DSEmaily, .Organizacia.Maily, "Cislo", eTypKontaktInfo.Eamil, True, False) 'mamUz=True lebo v Maily v Organizacii je uz ksetup nacitane
            NapojListBox(DSEmaily, Me.BListBoxEmaily)

            GetDs(DSAdresy)
            ' Addresses come from several owners, so they are first gathered into one temporary
            ' collection that NaplnDS can walk like the phone and mail collections.
            Dim tempcol As New XPCollectionSun(.Session, GetType(tAdresa), False)
            If Not .Organizacia Is Nothing Then
                DajZoznamAdries(ParentObject, tempcol)
                NaplnDS(DSAdresy, tempcol, "CelaAdresa", eTypKontaktInfo.Adresa, True, False) 'mamUz=True lebo Adresy v Organizacii je uz ksetup nacitane
            End If
            NapojListBox(DSAdresy, Me.BListBoxAdresy)
        End With

        ' Resets the flag explicitly so later user checks are written to the selected column.
        rozimZmenu = False
    End Sub

    ''' <summary>
    ''' Adds the organization's own addresses, then each branch's addresses and its persons'
    ''' addresses, then the addresses of the organization's persons; no duplicate check is made, so
    ''' an address reachable twice appears twice.
    ''' </summary>
    Private Sub DajZoznamAdries(ByVal XpObj As tUloha, ByVal zoznam As XPCollectionSun)
        For Each adresa As tAdresa In XpObj.Organizacia.Adresy
            zoznam.Add(adresa)
        Next

        For Each prevadzka As tPrevadzka In XpObj.Organizacia.Prevadzky
            For Each adresa As tAdresa In prevadzka.Adresy
                zoznam.Add(adresa)
            Next
            For Each osoba As tOsoba In prevadzka.Osoby
                For Each adresa As tAdresa In osoba.Adresy
                    zoznam.Add(adresa)
                Next
            Next

        Next
        For Each osoba As tOsoba In XpObj.Organizacia.Osoby
            For Each adresa As tAdresa In osoba.Adresy
                zoznam.Add(adresa)
            Next
        Next
    End Sub

    ''' <summary>
    ''' ByRef replaces the passed field with a fresh table; all columns are strings, and selected
    ''' holds "X" or an empty string.
    ''' </summary>
    Private Sub GetDs(ByRef ds As DataTable)
        ds = New DataTable
        ds.Columns.Add(New DataColumn(IdDS, Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn(NameDS, Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn(SelectedDS, Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn(UsersDS, Type.GetType("System.String"))) 'ktory telefon alebo email ma user napril v GoogleCalendar
    End Sub


    ''' <param name="XpObj">Collekcia tobjektv ktore zobrauzujeme ich take co su v comBObject napriklad TOrganizacia.Telefony  poke su zapisane stringom Cislo</param>
    ''' <param name="Zobraovacistlpec">to je nazov stlcea v comBObject tabulke</param>
    ''' <param name="mamUz">Priznak ci mame uz hotovu kolekciu kontaktnych udajov v collelcii ParentOBject.KontaktoVE info; true=> mame ze uz  hotovo a lm v cykle FOr pridavat k ard</param>
    Private Sub NaplnDS(ByVal ds As DataTable, ByVal XpObj As XPCollectionSun, ByVal Zobraovacistlpec As String, ByVal lTypKontaktInfo As eTypKontaktInfo,
                        ByVal mamUz As Boolean, ByVal jeTotelefon As Boolean)
        ' For each object, builds its display text and marks it selected when a non-manual contact
        ' record of the same type stores its Oid string; e.g. a phone whose Oid string equals some
        ' stored OidsKI gets "X" and starts checked.
        Dim jeVybraty As Boolean = False
        For Each XpObjobjekt As XPObjectObneDor In XpObj ' telefon
            jeVybraty = False
            ' The value is read by member name; if it is Nothing, the null-conditional chain
            ' leaves the text Nothing as well.
            Dim zobzItem As String = XpObjobjekt.GetMemberValue(Zobraovacistlpec)?.ToString.Trim
            ' Phones get their owner in parentheses, in this order of preference: person name,
            ' then organization and branch name, then organization name only.
            If jeTotelefon Then
                Dim tCislo As tKomunikacneCislo = CType(XpObjobjekt, tKomunikacneCislo)
                If Not tCislo.Osoba Is Nothing Then
                    zobzItem &= " (" & tCislo.Osoba.CeleMeno & ")"
                ElseIf Not tCislo.Prevadzka Is Nothing Then
                    zobzItem &= " (" & tCislo.Organizacia.Nazov & " prev.:" & tCislo.Prevadzka.Nazov & ")"
                ElseIf Not tCislo.Organizacia Is Nothing Then
                    zobzItem &= " (" & tCislo.Organizacia.Nazov & ")"
                End If
            End If

            Dim oidStr As String = XpObjobjekt.Oid.ToString
            For Each KontUdaj As tKontaktInfo In ParentObject.KontaktInfo
                If KontUdaj.TypKontaktInfo = lTypKontaktInfo And Not KontUdaj.RucneZadane Then 'rucne zadane tu nehladame
                    If Not String.IsNullOrEmpty(KontUdaj.OidsKI) Then
                        If KontUdaj.OidsKI.Equals(oidStr) Then jeVybraty = True
                    End If
                End If
            Next

            ' Only three values are given, so the Users column of organization rows stays DBNull,
            ' which ZmenFontNaPolozke checks for.
            ds.Rows.Add(New Object() {oidStr, zobzItem, IIf(jeVybraty, "X", String.Empty).ToString})
        Next
        ' Manual records of this type are appended as rows already selected and flagged in Users,
        ' with their stored OidsKI as id and Popis as text.
        If mamUz Then
            For Each KontUdaj As tKontaktInfo In ParentObject.KontaktInfo
                If KontUdaj.TypKontaktInfo = lTypKontaktInfo And KontUdaj.RucneZadane Then

                    ds.Rows.Add(New Object() {KontUdaj.OidsKI, KontUdaj.Popis, "X", "X"})
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Binds a table to a box: the shown text comes from the name column and the item value from
    ''' the id column, which later serves as the matching key when saving.
    ''' </summary>
    Private Sub NapojListBox(ByVal ds As DataTable, ByVal lKtoryListBox As DevExpress.XtraEditors.CheckedListBoxControl)
        lKtoryListBox.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lKtoryListBox.MultiColumn = True
        lKtoryListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended

        lKtoryListBox.DisplayMember = NameDS
        lKtoryListBox.ValueMember = IdDS  'lebo tam je uz ulozeny aj znak vybrany pre obsah stlpec Selected
        ' Each column is made twice as wide as the control.
        lKtoryListBox.ColumnWidth = lKtoryListBox.Width * 2
        lKtoryListBox.DataSource = ds

        ' Check states can only be set after DataSource is assigned, because the items exist only
        ' once the box is bound.
        NastavChcecked(lKtoryListBox)
    End Sub

    ''' <summary>
    ''' Walks items from index 0 until GetItem returns Nothing and sets each check from the selected
    ''' column; the flag guards ZapisPriZmene while this runs.
    ''' </summary>
    Private Sub NastavChcecked(ByVal lKtoryListBox As DevExpress.XtraEditors.CheckedListBoxControl)
        If Not lKtoryListBox.DataSource Is Nothing Then
            rozimZmenu = True
            Dim i As Integer
            While Not lKtoryListBox.GetItem(i) Is Nothing
                Dim aktivnyDR As DataRowView = lKtoryListBox.GetItem(i)
                ' Equals is an ordinal, case-sensitive test, unaffected by Option Compare Text.
                If Not aktivnyDR.Item("selected").ToString.Equals("X") Then
                    lKtoryListBox.SetItemCheckState(i, CheckState.Unchecked)
                Else
                    lKtoryListBox.SetItemCheckState(i, CheckState.Checked)
                End If
                i = i + 1
            End While
            rozimZmenu = False

        End If

    End Sub

    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for every way of closing, including the close button without saving, so the panel is
    ''' refreshed either way.
    ''' </summary>
    Private Sub EditUcastniciZoznam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not VolanyPanel Is Nothing Then
            If VolanyPanel.pomParentObject.Equals(ParentObject) Then VolanyPanel.obnovTokenEdit()
        End If
    End Sub

    Private Sub EditKontaktUdajeListBox_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+Enter saves and closes even when the save button is hidden.
        If e.Control And e.KeyCode = Keys.Enter Then
            UlozZatvor()
        End If
    End Sub

    Private Sub EditUcastniciZoznam_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Only this branch touches the button; when MozemCommit is true its visibility comes
            ' from the designer.
            If Not MozemCommit Then
                Me.BSimpleButton2.Visible = True
            End If
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        UlozZatvor()
    End Sub

    ''' <summary>
    ''' Saves phones, then e-mails, then addresses, each through the same reconciliation, and
    ''' commits only when allowed.
    ''' </summary>
    Private Sub UlozZatvor()
        NaplnUdajZListBoxu(eTypKontaktInfo.Telefon, BListBoxTelefCisla)
        NaplnUdajZListBoxu(eTypKontaktInfo.Eamil, BListBoxEmaily)
        NaplnUdajZListBoxu(eTypKontaktInfo.Adresa, BListBoxAdresy)

        If MozemCommit Then EditUnitOfWork.CommitChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' <para></para> precouva vybrane kontakt udaje z ListBox a pridava ako objekty tKontakniInfo k parenObjektu
    ''' <para></para> Pre kazdy udaj najprv jeu vybrany v vymaze tKontaktInfo z POzicie ParentOBject.KontaktInfo  
    ''' </summary>
    ''' <param name="lETypKontaktInfoTelefon">Pre ktory ListBox robime vymenu Telefon, Email, Adresa</param>
    ''' <param name="lListBoxChec">Nazov ListBoxu</param>
    ''' <remarks></remarks>
    Private Sub NaplnUdajZListBoxu(ByVal lETypKontaktInfoTelefon As eTypKontaktInfo, ByVal lListBoxChec As DevExpress.XtraEditors.CheckedListBoxControl)
        ' For each item, finds the first contact record of this type whose OidsKI is contained in
        ' the item value; a match that is now unchecked is deleted, and a checked item with no
        ' match becomes a new record. Unchecked items with no match are skipped.
        Dim textItemu As String = String.Empty
        Dim povodValue As String = String.Empty
        Dim i As Integer = 0
        Dim odstranZoznamu As Boolean

        ' Application logic on the task is switched off while records are deleted and added, and
        ' switched on again after the loop.
        ParentObject.AplikacnaLogikaVypnuta = True

        While Not lListBoxChec.GetItem(i) Is Nothing
            textItemu = lListBoxChec.GetItemText(i).ToString
            povodValue = lListBoxChec.GetItemValue(i).ToString

            odstranZoznamu = True
            For Each KontUdaj As tKontaktInfo In ParentObject.KontaktInfo  'Telefony Maily a Adresy - traveport
                If KontUdaj.TypKontaktInfo = lETypKontaktInfoTelefon Then
                    If Not KontUdaj.OidsKI Is Nothing Then


                        ' The test is a substring check of the item's id against the stored
                        ' OidsKI, not an equality check.
                        If povodValue.ToString.Contains(KontUdaj.OidsKI.ToString) Then 'hlada uz existujuci objekt
                            odstranZoznamu = False

                            'ak nie je zaskrtleny a bol predtym pridany u do Kolekcie ulozim pre vymazanie 
                            If Not lListBoxChec.GetItemChecked(i) Then KontUdaj.Delete()

                            ' Leaving the loop right after Delete means the collection is not
                            ' iterated further after it has changed.
                            Exit For
                        End If
                    End If
                End If
            Next

            'pridavame objekt
            If lListBoxChec.GetItemChecked(i) Then
                If odstranZoznamu Then
                    Dim novyKontUdaj As New tKontaktInfo(Me.EditUnitOfWork)

                    ' Popis takes the displayed text, so for phones it includes the owner suffix
                    ' added in NaplnDS.
                    novyKontUdaj.Popis = textItemu
                    novyKontUdaj.OidsKI = povodValue

                    novyKontUdaj.TypKontaktInfo = lETypKontaktInfoTelefon
                    Dim aktivnyDR As DataRowView = lListBoxChec.GetItem(i)
                    ' The record is manual only when the row's Users column is "X", i.e. it was
                    ' typed in this dialog or loaded as a manual entry.
                    novyKontUdaj.RucneZadane = IIf(aktivnyDR.Item(UsersDS).ToString = "X", True, False)

                    ParentObject.KontaktInfo.Add(novyKontUdaj)
                End If
            End If
            i = i + 1
        End While
        ParentObject.AplikacnaLogikaVypnuta = False
    End Sub


    Private Sub BtnNoveTeleCislo_Click(sender As Object, e As EventArgs) Handles BtnNoveTeleCislo.Click
        ZapisNovuHodnotu(DSTelefCisla, BListBoxTelefCisla, BTextEditNTelCislo, My.Resources.Pro_EditKontaktUdajeListBox_TelefonneCislo)
    End Sub

    Private Sub BtnNovyEmail_Click(sender As Object, e As EventArgs) Handles BtnNovyEmail.Click
        ZapisNovuHodnotu(DSEmaily, BListBoxEmaily, BTextEditNEmail, My.Resources.Pro_EditKontaktUdajeListBox_EMailovaAdresa)
    End Sub

    Private Sub BtnNovaAdresa_Click(sender As Object, e As EventArgs) Handles BtnNovaAdresa.Click
        ZapisNovuHodnotu(DSAdresy, BListBoxAdresy, BTextEditNAdresa, "Adresa")
    End Sub

    ''' <summary>
    ''' Adds a typed value as a new row with a new Guid string as id, already selected and flagged
    ''' manual; it becomes a tKontaktInfo only when the dialog is saved.
    ''' </summary>
    Private Sub ZapisNovuHodnotu(ByVal DSTable As DataTable, ByVal lkto As DevExpress.XtraEditors.CheckedListBoxControl, ByVal ledittext As Fw.Win.bTextEdit, ByVal TextPriDuplicte As String)
        If DataSpolFun.MaHodnotu(ledittext.EditValue) Then

            Dim text As String = ledittext.EditValue.ToString
            Dim NovyIdKontInfo? As Guid = Nothing

            If Not NajdiCiExistuje(text, DSTable, TextPriDuplicte) Then
                NovyIdKontInfo = Guid.NewGuid
                If Not String.IsNullOrEmpty(text) Then DSTable.Rows.Add(New Object() {NovyIdKontInfo.ToString, text, "X", "X"})
                ' Re-syncing checks the new row from its "X" and restores the other rows from
                ' their selected column.
                NastavChcecked(lkto)
                ' The editor is cleared only when the value was added; on a duplicate the text
                ' stays for correction.
                ledittext.EditValue = String.Empty
            End If

        End If

    End Sub

    ''' <summary>
    ''' Compares trimmed, upper-cased text with every row's name. Phone rows carry an owner suffix,
    ''' so typing "Cislo" does not match an existing row "Cislo (CeleMeno)", and the number can be
    ''' added again.
    ''' </summary>
    Private Function NajdiCiExistuje(ByVal text As String, ByVal DSTable As DataTable, ByVal ktext As String) As Boolean
        Dim jeTaketo As Boolean = False
        For Each dr As DataRow In DSTable.Rows
            If dr.Item(NameDS).ToString.ToUpper.Trim.Equals(text.ToUpper.Trim) Then
                jeTaketo = True
                Exit For
            End If
        Next
        ' The warning text receives the kind of value, passed in by the caller, as its
        ' placeholder.
        If jeTaketo Then Info.Vystraha(String.Format(My.Resources.Pro_EditKontaktUdajeListBox_Taketo0UzExistuje, ktext))

        Return jeTaketo
    End Function

    Private Sub BListBoxEmaily_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles BListBoxEmaily.ItemCheck
        ZapisPriZmene(e, BListBoxEmaily)
    End Sub

    Private Sub BListBoxAdresy_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles BListBoxAdresy.ItemCheck
        ZapisPriZmene(e, BListBoxAdresy)
    End Sub
    Private Sub BListBoxTelefCisla_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles BListBoxTelefCisla.ItemCheck
        ZapisPriZmene(e, BListBoxTelefCisla)
    End Sub
    ''' <summary>
    ''' Writes the user's check into the selected column so that a later NastavChcecked, run after
    ''' adding a value, restores the user's choices rather than the initial ones.
    ''' </summary>
    Private Sub ZapisPriZmene(ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs, ByVal lkto As DevExpress.XtraEditors.CheckedListBoxControl)
        If Not rozimZmenu Then
            Dim aktivnyDR As DataRowView = lkto.GetItem(e.Index)
            aktivnyDR.Item(SelectedDS) = IIf(e.State = CheckState.Unchecked, String.Empty, "X").ToString
        End If
    End Sub

    Private Sub BListBoxTelefCisla_DrawItem(sender As Object, e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles BListBoxTelefCisla.DrawItem
        ZmenFontNaPolozke(e, BListBoxTelefCisla)
    End Sub

    Private Sub BListBoxEmaily_DrawItem(sender As Object, e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles BListBoxEmaily.DrawItem
        ZmenFontNaPolozke(e, BListBoxEmaily)
    End Sub

    Private Sub BListBoxAdresy_DrawItem(sender As Object, e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles BListBoxAdresy.DrawItem
        ZmenFontNaPolozke(e, BListBoxAdresy)
    End Sub

    ''' <summary>
    ''' Checked items are drawn bold, and also underlined when the row is manual; unchecked manual
    ''' rows are only underlined, and other unchecked rows keep the default font.
    ''' </summary>
    Private Sub ZmenFontNaPolozke(ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs, ByVal lSender As DevExpress.XtraEditors.CheckedListBoxControl)
        Dim aktivnyDR As DataRowView = lSender.GetItem(e.Index)
        ' Organization rows hold DBNull here, so it is tested before comparing with "X".
        Dim denc As Object = aktivnyDR.Item(UsersDS)

        If lSender.GetItemChecked(e.Index) Then


            If Not IsDBNull(denc) Then

                If denc = "X" Then
                    e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Bold Or FontStyle.Underline)
                Else
                    e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Bold)
                End If
            Else
                e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Bold)
            End If

        Else
            If Not IsDBNull(denc) Then

                If denc = "X" Then
                    e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Underline)
                End If
            End If
        End If


    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        OznacVastky(True, BListBoxTelefCisla)
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs)
        OznacVastky(False, BListBoxTelefCisla)
    End Sub

    ''' <summary>
    ''' Checks or unchecks all items of the given box.
    ''' </summary>
    Private Sub OznacVastky(ByVal oznac As Boolean, ByVal lkto As DevExpress.XtraEditors.CheckedListBoxControl)
        If oznac Then
            lkto.CheckAll()
        Else
            lkto.UnCheckAll()
        End If

    End Sub

    Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs)
        OznacVastky(False, BListBoxEmaily)
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs)
        OznacVastky(True, BListBoxEmaily)
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs)
        OznacVastky(False, BListBoxAdresy)
    End Sub

    Private Sub BSimpleButton8_Click(sender As Object, e As EventArgs)
        OznacVastky(True, BListBoxAdresy)
    End Sub

    ''' <summary>
    ''' Po stlaceni Enteru v BTextEditNTelCislo sa zavola test ktory porovnna stringy ulozi to do DataSourche a obnovi listbox
    ''' </summary>
    Private Sub BTextEditNTelCislo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BTextEditNTelCislo.KeyPress
        ' Enter in the phone editor runs the add-phone handler, which does not use its event
        ' arguments.
        If (e.KeyChar = ControlChars.Cr) Then
            BtnNoveTeleCislo_Click(sender, Nothing)
        End If
    End Sub

    Private Sub BTextEditNEmail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BTextEditNEmail.KeyPress
        ' Enter in the e-mail editor adds the typed e-mail the same way.
        If (e.KeyChar = ControlChars.Cr) Then
            BtnNovyEmail_Click(sender, Nothing)
        End If
    End Sub

    Private Sub BTextEditNAdresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BTextEditNAdresa.KeyPress
        ' Enter in the address editor adds the typed address the same way.
        If (e.KeyChar = ControlChars.Cr) Then
            BtnNovaAdresa_Click(sender, Nothing)
        End If
    End Sub
End Class
