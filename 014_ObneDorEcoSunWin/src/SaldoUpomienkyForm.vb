' Lets the user pick overdue balance rows for reminders, then send them by e-mail, send them to a
' test address, save them as RTF or PDF files, or write an INI file for unattended runs. The form
' wraps a SaldoUpomienkyWin object whose list is the grid's data source. Any change to days after
' due date, minimum amount, reminder type, or the two checkboxes rebuilds the list criteria and
' refreshes the button captions. The reminder-type combo holds ComboSablonaItem values that choose
' between an original and a custom template file, and each combo position has its own e-mail
' subject. The chosen type, template choice, subjects and last save folder are kept per user in
' XML settings, loaded when the combo is filled and written back on close or when a folder is
' picked.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Public Class SaldoUpomienkyForm
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Per-user memory for the reminder-type combo: Hodnota is applied as the combo's SelectedIndex
    ''' on load, Vlastna says whether the custom template was active, and Predmet1 to Predmet5 hold
    ''' the subject for combo positions 0 to 4.
    ''' </summary>
    Private Class clsZapametanieCombo
        Inherits ObneDor.Fw.Base.Nastavenia

        ''' <summary>
        ''' Default 0 selects the first combo item when no settings file has been saved yet.
        ''' </summary>
        Public Property Hodnota As Integer = 0
        Public Property Vlastna As Boolean = False
        Public Property Predmet1 As String = "Prvá upomienka"
        Public Property Predmet2 As String = "Druhá upomienka"
        Public Property Predmet3 As String = "Upomienka - pokus o zmier"
        Public Property Predmet4 As String = "Právnik"
        Public Property Predmet5 As String = "Blížiaci sa termín splatnosti"
    End Class
    ''' <summary>
    ''' Per-user memory of the folder last chosen in Ulozit, used as the starting folder of the next
    ''' folder dialog.
    ''' </summary>
    Private Class clsZapametanieAdresar
        Inherits ObneDor.Fw.Base.Nastavenia

        Public Property Adresar As String = String.Empty
    End Class
    ''' <summary>
    ''' Tells PrepniComboItem how to change the selected item's Vlastna flag: Original forces False,
    ''' Vlastna forces True, Prepni inverts it, and BezZmeny leaves it as is and only refreshes the
    ''' caption and tooltip.
    ''' </summary>
    Private Enum eAkoPrepnut
        Original
        Vlastna
        Prepni
        BezZmeny
    End Enum

    'Ukladač posledného nastavenia comboboxu s typmi upomienok.
    Private UkladacPoslednejHodnotyCombo As clsZapametanieCombo

    'Ukladač posledného uloženého adresára upomienok.
    Private UkladacPoslednejHodnotyAdresar As clsZapametanieAdresar

    'Referencia na uľahčenie programovania.
    Private Upomienky As SaldoUpomienkyWin
    'Pomocný stĺpec upomienok na filtrovanie podľa organizácie.
    Private StlpecOrganizacia As GridColumn

    'Vráti ComboBox item upomienky.
    Private Function VratComboItem(ByVal pTyp As eTypUpomienky) As DevExpress.XtraEditors.Controls.ImageComboBoxItem
        ' Each item starts with Vlastna = False, so a new item always points at the original
        ' template until PrepniComboItem changes it.
        Dim vSablona As String = Upomienky.VratSablonaNazov(pTyp)
        Dim VystupCombo As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
        VystupCombo.Value = New SaldoUpomienky.ComboSablonaItem With {.Text = vSablona, .Typ = pTyp, .Vlastna = False}
        VystupCombo.Description = vSablona
        Return VystupCombo
    End Function
    Private Sub NaplnComboTypUpomienky()
        BImageComboBoxEditTyp.Properties.Items.Add(VratComboItem(eTypUpomienky.Uhrada))
        BImageComboBoxEditTyp.Properties.Items.Add(VratComboItem(eTypUpomienky.ZmierS3SKlamou))
        BImageComboBoxEditTyp.Properties.Items.Add(VratComboItem(eTypUpomienky.PratelskyZmier))
        BImageComboBoxEditTyp.Properties.Items.Add(VratComboItem(eTypUpomienky.Vypoved))
        ' The fifth type is added only when ElneNex is set, so there are four or five items.
        If AplikaciaData.SpolocneAppData.ElneNex Then BImageComboBoxEditTyp.Properties.Items.Add(VratComboItem(eTypUpomienky.VyzvaNaUhradu))

        'Aj Upomienky si budú pamätať svoju posledne použitú hodnotu boxu.
        UkladacPoslednejHodnotyCombo = New clsZapametanieCombo
        ' The settings file is kept per user and per control, under LayNew.Cesta in a
        ' "hodnoty_<user id>" folder, in a file named after the combo.
        UkladacPoslednejHodnotyCombo.Subor = Path.Combine(LayNew.Cesta, String.Format("hodnoty_{1}\{0}.xml", BImageComboBoxEditTyp.Name, AplikaciaData.IDAktUzivatel))
        UkladacPoslednejHodnotyCombo.Nacitaj()
        ' Setting SelectedIndex raises EditValueChanging and EditValueChanged. At that point the
        ' old index is -1, so no subject is stored. The Changed handler already rebuilds the
        ' criteria, because Upomienky and its list are assigned before this method runs.
        BImageComboBoxEditTyp.SelectedIndex = UkladacPoslednejHodnotyCombo.Hodnota
        ' Called explicitly so the subject box shows the remembered subject for the restored
        ' position.
        NastavPredmetPodlaTypuUpomienky(BImageComboBoxEditTyp.SelectedIndex)

        ' Runs after the index is restored, so the custom flag lands on the restored item, not on
        ' whatever was selected before.
        If UkladacPoslednejHodnotyCombo.Vlastna Then
            PrepniComboItem(eAkoPrepnut.Vlastna)
        End If
    End Sub
    ''' <summary>
    ''' Maps a combo position to its remembered subject. Example: index 2 loads Predmet3. An index
    ''' outside 0 to 4, such as -1 when nothing is selected, leaves the subject box unchanged.
    ''' </summary>
    Private Sub NastavPredmetPodlaTypuUpomienky(in_TypUpomienky As Integer)
        Select Case in_TypUpomienky
            Case 0 : BTextEditPredmet.EditValue = UkladacPoslednejHodnotyCombo.Predmet1
            Case 1 : BTextEditPredmet.EditValue = UkladacPoslednejHodnotyCombo.Predmet2
            Case 2 : BTextEditPredmet.EditValue = UkladacPoslednejHodnotyCombo.Predmet3
            Case 3 : BTextEditPredmet.EditValue = UkladacPoslednejHodnotyCombo.Predmet4
            Case 4 : BTextEditPredmet.EditValue = UkladacPoslednejHodnotyCombo.Predmet5
        End Select
    End Sub

    'Nastaví editor, aby bol mimo editor buton k dispozícii vtedy, keď je súbor a nebol by k dispozícii, keď neexistuje. 
    Private Sub NastavTlacitkoPrepinaniaComboItem()
        Dim vCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)
        Dim vItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem = BImageComboBoxEditTyp.Properties.Items.GetItem(vCombo)
        Dim vSuborUpomienky As FileInfo = Upomienky.VratSablonaVlastnaCesta(vCombo.Typ)
        ' Button 1 is the original/custom toggle. It is shown only while the custom template file
        ' for the selected type exists on disk.
        BImageComboBoxEditTyp.Properties.Buttons(1).Visible = vSuborUpomienky.Exists
    End Sub

    Private Sub PrepniComboItem(ByVal pAko As eAkoPrepnut)
        Dim vCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)
        Dim vItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem = BImageComboBoxEditTyp.Properties.Items.GetItem(vCombo)

        ' BezZmeny matches no case here, so the flag is kept and only the caption and tooltip
        ' below are refreshed.
        Select Case pAko
            Case eAkoPrepnut.Original
                vCombo.Vlastna = False
            Case eAkoPrepnut.Vlastna
                vCombo.Vlastna = True
            Case eAkoPrepnut.Prepni
                vCombo.Vlastna = Not vCombo.Vlastna
        End Select

        ' The caption gets " - vlastná" appended, and the tooltip offers the opposite switch, so
        ' the user can see which template Generovat will use.
        If vCombo.Vlastna Then
            vItem.Description = String.Format("{0} - vlastná", vCombo.Text)
            BImageComboBoxEditTyp.Properties.Buttons(1).ToolTip = "Prepnúť na originálnu šablónu"
        Else
            vItem.Description = String.Format("{0}", vCombo.Text)
            BImageComboBoxEditTyp.Properties.Buttons(1).ToolTip = "Prepnúť na vlastnú šablónu"
        End If
    End Sub

    Private Sub VytvorSpustVlastnuSablonu()
        Dim vCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)
        Dim vItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem = BImageComboBoxEditTyp.Properties.Items.GetItem(vCombo)
        Dim vSuborUpomienkyOriginal As FileInfo = Upomienky.VratSablonaOriginalCesta(vCombo.Typ)
        Dim vSuborUpomienkyVlastna As FileInfo = Upomienky.VratSablonaVlastnaCesta(vCombo.Typ)

        ' Without the original file there is nothing to copy, so the user is warned and nothing is
        ' switched.
        If Not vSuborUpomienkyOriginal.Exists Then
            Info.Zakaz("Neexistuje súbor šablóny!", vSuborUpomienkyOriginal.FullName)
            Exit Sub
        End If

        ' An existing custom template is never overwritten. The copy is made only on the first
        ' request, and later requests reopen the user's edited file.
        If Not vSuborUpomienkyVlastna.Exists Then
            'Kopírujeme súbor do vlastnej šablóny.
            vSuborUpomienkyOriginal.CopyTo(vSuborUpomienkyVlastna.FullName)
            ' Assigning Attributes replaces every flag with Archive alone, so a read-only flag
            ' carried over from the original does not stay on the editable copy.
            vSuborUpomienkyVlastna.Attributes = FileAttributes.Archive
        End If

        'Môžeme nastaviť tlačítko.
        NastavTlacitkoPrepinaniaComboItem()

        'Prepneme na vlastnú šablónu.
        PrepniComboItem(eAkoPrepnut.Vlastna)

        'Spustiť editor na vlastný súbor šablóny.
        SpustSablonaEditor(vSuborUpomienkyVlastna)
    End Sub

    Private Sub SpustSablonaEditor(pSubor As FileInfo)
        ' Also protects the editor call when the copy above was skipped or failed.
        If Not pSubor.Exists Then Exit Sub

        Dim vRichEditor = New Fw.Win.RichEditor(pSubor.FullName, CType(Upomienky.AppData, ObneDor.Fw.Data.AplikaciaData), False, Upomienky.Zoznam)
        vRichEditor.SetSimpleView()
        ' The dialog is modal, so the form waits until the user closes the editor before disposing
        ' it.
        vRichEditor.ShowDialog()

        ' Clenup
        vRichEditor.Close()
        vRichEditor.Dispose()
        vRichEditor = Nothing
    End Sub

    Private Sub AktualizujCriteria()
        ' The parameterless constructor leaves Upomienky unset, and the null-conditional check
        ' makes this a no-op in that case or while the list is missing.
        If Upomienky?.Zoznam Is Nothing Then Exit Sub

        Dim DniPo = Convert.ToInt32(BCalcEditDniPo.EditValue)
        Dim SumaVacsiaAko = Convert.ToDecimal(BCalcEditSuma.EditValue)
        Dim TypUpomienky = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem).Typ
        ' When do-not-resend is checked, the event type matching the chosen reminder type is
        ' passed so already reminded documents can be excluded. Otherwise Nezadane is passed.
        Dim NeodosielatZnova = If(BCheckEditNeodosielatZnova.Checked, Upomienky.VratTypUdalostiDokladu(TypUpomienky), eUdalostZaznamuTyp.[Nezadane])
        ' The parent filter is applied only while its checkbox is checked. Otherwise Nothing is
        ' passed in its place.
        Dim pParentFilter = If(BCheckEditParentFilter.Checked, Upomienky.ParentFilter, Nothing)

        Upomienky.Zoznam.Criteria = Upomienky.VratCriteriaPreSaldo(Upomienky.OrganizaciaFilter, pParentFilter, DniPo, SumaVacsiaAko, TypUpomienky, NeodosielatZnova)

        ZobrazitFilter()
    End Sub

    Public Sub ZobrazitFilter()
        ' DataRowCount counts only rows that pass the grid's column filters. Example: 3 visible
        ' rows give "Odoslať (3)" and "Uložiť (3)", while 0 rows disables both buttons.
        Dim RowCount = BGridViewZoznam.DataRowCount
        BSimpleButtonOdoslat.Enabled = (RowCount > 0)
        BSimpleButtonOdoslat.Text = String.Format("Odoslať ({0})", RowCount)
        BSimpleButtonUlozit.Enabled = (RowCount > 0)
        BSimpleButtonUlozit.Text = String.Format("Uložiť ({0})", RowCount)

        If StlpecOrganizacia IsNot Nothing Then
            BSimpleButtonOrganizacia.ToolTip = StlpecOrganizacia.FilterInfo.FilterString
            ' The organization button shows an image only while its column has a filter, and the
            ' filter text doubles as its tooltip.
            If StlpecOrganizacia.FilterInfo.FilterString.IsEmpty Then
                BSimpleButtonOrganizacia.Image = Nothing
            Else
                BSimpleButtonOrganizacia.Image = My.Resources.BO_Organization
            End If
        End If

        BGridViewZoznam.MoveFirst()
    End Sub

    Private Sub Generovat(pAdresar As DirectoryInfo, pUlozitAko As ObneDor.EcoSun.Data.SaldoUpomienky.eUlozitAko)
        Dim SelectedSaldo As New List(Of tSaldo)
        Dim SablonaCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)

        ' Only rows left after the criteria and the grid's column filters are collected, in grid
        ' order. Rows removed with Delete are no longer in the list.
        For i = 0 To BGridViewZoznam.DataRowCount - 1
            SelectedSaldo.Add(CType(BGridViewZoznam.GetRow(i), tSaldo))
        Next

        ' pAdresar is Nothing when sending by e-mail and the chosen folder when saving files.
        Upomienky.GenerovatZoznamVysledok(SelectedSaldo, SablonaCombo, pAdresar, pUlozitAko)
    End Sub
    ''' <summary>
    ''' Stores the subject box text into the slot for the given combo position. It is called with
    ''' the position being left, so the text typed for one type is not lost when switching.
    ''' </summary>
    Private Sub UlozPredmetUpomienkyDoUkladaca(in_index As Integer)
        Select Case in_index
            Case 0 : UkladacPoslednejHodnotyCombo.Predmet1 = BTextEditPredmet.EditValue
            Case 1 : UkladacPoslednejHodnotyCombo.Predmet2 = BTextEditPredmet.EditValue
            Case 2 : UkladacPoslednejHodnotyCombo.Predmet3 = BTextEditPredmet.EditValue
            Case 3 : UkladacPoslednejHodnotyCombo.Predmet4 = BTextEditPredmet.EditValue
            Case 4 : UkladacPoslednejHodnotyCombo.Predmet5 = BTextEditPredmet.EditValue
        End Select
    End Sub
    Private Sub Ulozit(pUlozitAko As SaldoUpomienky.eUlozitAko)
        Dim FolderBrowser = New FolderBrowserDialog
        ' Fallback start folder, used when no folder is remembered or the remembered one no longer
        ' exists.
        Dim UserDir As String = AplikaciaData.Cesty.UserDir("")

        UkladacPoslednejHodnotyAdresar = New clsZapametanieAdresar
        UkladacPoslednejHodnotyAdresar.Subor = Path.Combine(LayNew.Cesta, String.Format("hodnoty_{1}\{0}.xml", BSimpleButtonUlozit.Name, AplikaciaData.IDAktUzivatel))
        UkladacPoslednejHodnotyAdresar.Nacitaj()
        If UkladacPoslednejHodnotyAdresar.Adresar.IsNotEmpty Then
            If My.Computer.FileSystem.DirectoryExists(UkladacPoslednejHodnotyAdresar.Adresar) Then
                UserDir = UkladacPoslednejHodnotyAdresar.Adresar
            End If
        End If

        FolderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        FolderBrowser.ShowNewFolderButton = True
        FolderBrowser.Description = "Cesta pre uloženie súborov upomienok:"
        FolderBrowser.SelectedPath = UserDir

        ' Cancelling the dialog keeps the form open and leaves the remembered folder unchanged.
        If FolderBrowser.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The folder is remembered before generation, so it is kept even if Generovat throws.
        UkladacPoslednejHodnotyAdresar.Adresar = FolderBrowser.SelectedPath
        UkladacPoslednejHodnotyAdresar.Uloz()
        Generovat(New DirectoryInfo(FolderBrowser.SelectedPath), pUlozitAko)

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Odoslat()
        With Upomienky
            .Predmet = BTextEditPredmet.EditValue
            ' Clears any test address left on the shared Upomienky object, so this run goes to the
            ' real recipients instead of a test address.
            .TestMail = String.Empty
        End With
        Generovat(Nothing, SaldoUpomienky.eUlozitAko.RTF)

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub VytvoritINI()
        Dim NazovSuboru As String = String.Empty

        ' A cancelled prompt or an empty name stops here, before anything is created or deleted.
        If Not Info.ZadajText("Generovanie INI", "Názov súboru", NazovSuboru, "upomienka1", False) Then Exit Sub
        If NazovSuboru.IsEmpty Then Exit Sub

        Dim SablonaCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)
        Dim cProgActual = New IO.FileInfo(IO.Path.Combine(AplikaciaData.Cesty.Adresar, "INI", $"{NazovSuboru}.ini"))

        If Not Subory.AdresarKontrolaVytvor(cProgActual.DirectoryName, True) Then
            Info.Zakaz($"Nie je možné vytvoriť adresár: ""{cProgActual.DirectoryName}""!")
            Exit Sub
        End If

        ' Deletes any older file of the same name first, so the new INI starts empty and does not
        ' keep keys from it.
        Subory.SuborVymaz(cProgActual.FullName)

        Using vIni As IniUpomienka = New IniUpomienka()
            vIni.Subor = cProgActual.FullName
            vIni.Typ = "Upomienka"
            vIni.DatoveProstredie = AplikaciaData.AktualneSDatoveProstredie.Nazov
            vIni.Uzivatel = AplikaciaData.AktualnyUzivatel.LoginMeno

            ' The INI numbers templates from 1, so the enum value is shifted by one. Example: a
            ' Typ of 2 is written as 3.
            vIni.SablonaCislo = SablonaCombo.Typ + 1
            vIni.SablonaVlastna = SablonaCombo.Vlastna
            vIni.DniPoSplatnosti = Convert.ToInt32(BCalcEditDniPo.EditValue)
            ' Convert.ToInt32 rounds to the nearest whole number and sends halves to the even
            ' neighbour. Example: 10.5 is written as 10 and 11.5 as 12, while the on-screen
            ' criteria use the exact decimal.
            vIni.SumaVacsiaAko = Convert.ToInt32(BCalcEditSuma.EditValue)
            vIni.NeodosielatZnovaTyp = BCheckEditNeodosielatZnova.Checked
            ' An empty save path and RTF format describe an e-mail run, matching what Odoslat
            ' does.
            vIni.CestaPreUlozenie = String.Empty
            vIni.EmailPredmet = BTextEditPredmet.EditValue
            vIni.TestEmailAdresa = MailyEcoSun.PoslednaPouzitaTestMailAdresa
            vIni.FormatUlozenia = "RTF"

            vIni.Uloz()
        End Using

        If cProgActual.Exists Then
            ' Builds the command shown to the user from the file name without its extension.
            ' Example: upomienka1.ini gives "EcoSun.exe -INI upomienka1".
            Dim ProgNazov As String = $"EcoSun.exe -INI {Path.GetFileNameWithoutExtension(cProgActual.Name)}"

            Info.Oznam("INI súbor bol uložený.", cProgActual.FullName, "", "Automatické spracovanie upomienok spustíte príkazom:", ProgNazov)
        Else
            Info.Zakaz("Nie je možné uložiť súbor!", cProgActual.FullName)
        End If
    End Sub
    Private Sub OdoslatTest()
        Dim NovaAdresa As String = String.Empty

        ' Cancelling the prompt only warns the user, and the form stays open.
        If Not Info.ZadajText("Odoslanie testovacích upomienok", "Email adresa:", NovaAdresa, MailyEcoSun.PoslednaPouzitaTestMailAdresa, False) Then
            Info.Vystraha("Odoslanie testovacích upomienok bolo zrušené!")
            Exit Sub
        End If

        If Not Retazce.EmailJeSpravny(NovaAdresa) Then
            Info.Vystraha("Zadaná adresa nie je správna!")
            Exit Sub
        End If

        ' A valid address is remembered before sending, so it becomes the default in the next
        ' prompt and in generated INI files.
        MailyEcoSun.PoslednaPouzitaTestMailAdresa = NovaAdresa

        With Upomienky
            .Predmet = BTextEditPredmet.EditValue
            .TestMail = NovaAdresa
        End With
        Generovat(Nothing, SaldoUpomienky.eUlozitAko.RTF)

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The list must be assigned before NaplnComboTypUpomienky, because selecting the restored item
    ''' fires EditValueChanged, which rebuilds the list criteria.
    ''' </summary>
    Public Sub New(pSaldoUpomienky As SaldoUpomienkyWin)
        ' Základný konštruktor formulára.
        MyBase.New(pSaldoUpomienky.AppWin)

        InitializeComponent()

        Me.Upomienky = pSaldoUpomienky
        Icon = Upomienky.ParentForm.Icon

        BGridControlZoznam.DataSource = Upomienky.Zoznam
        ' Looked up by the field path "Organizacia.Nazov". The other members test it against
        ' Nothing before use.
        StlpecOrganizacia = BGridViewZoznam.Columns.Item(String.Format("{0}.{1}", "Organizacia", "Nazov"))

        'Naplň combobox s typmi upomienok.
        NaplnComboTypUpomienky()
    End Sub

    Private Sub SaldoUpomienkyForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where there is no Upomienky object to filter.
        If Not Systemove.IsDesignMode Then
            AktualizujCriteria()
        End If
    End Sub

    Private Sub SaldoUpomienkyForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Dim HodnotaCombo As SaldoUpomienky.ComboSablonaItem = CType(BImageComboBoxEditTyp.EditValue, SaldoUpomienky.ComboSablonaItem)

        ' SelectedIndex still points at the shown item here, so the subject currently typed is
        ' saved into that item's slot.
        UlozPredmetUpomienkyDoUkladaca(BImageComboBoxEditTyp.SelectedIndex)

        ' The item's Typ is stored as Hodnota, and NaplnComboTypUpomienky later applies Hodnota as
        ' the SelectedIndex.
        UkladacPoslednejHodnotyCombo.Hodnota = HodnotaCombo.Typ
        UkladacPoslednejHodnotyCombo.Vlastna = HodnotaCombo.Vlastna
        UkladacPoslednejHodnotyCombo.Uloz()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        ' Only Delete is intercepted. Every other key goes straight to the base handling.
        Select Case keyData
            Case Keys.Delete : BoloStlaceneDelete(VyprazdnitBuffer)
        End Select

        ' After rows were removed, the message is replaced with an empty one before it reaches the
        ' base handling.
        If VyprazdnitBuffer Then msg = Nothing

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BoloStlaceneDelete(ByRef VyprazdnitBuffer As Boolean)
        ' Delete removes rows only while the grid has focus, so the key still works normally in
        ' editors.
        If Not BGridViewZoznam.IsFocusedView Then Exit Sub

        Dim Row As tSaldo
        ' Every selected row is removed from the shared list itself, not just hidden. Handles
        ' whose row is Nothing are skipped.
        For Each RowHandle As Integer In BGridViewZoznam.GetSelectedRows
            Row = CType(BGridViewZoznam.GetRow(RowHandle), tSaldo)
            If Row IsNot Nothing Then
                Upomienky.Zoznam.Remove(Row)
            End If
        Next
        ZobrazitFilter()

        VyprazdnitBuffer = True
    End Sub

    Private Sub BCheckEditParentFilter_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditParentFilter.CheckedChanged
        AktualizujCriteria()
    End Sub

    Private Sub BCalcEditDniPo_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditDniPo.EditValueChanged
        AktualizujCriteria()
    End Sub

    Private Sub BCalcEditSuma_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditSuma.EditValueChanged
        AktualizujCriteria()
    End Sub

    Private Sub BCheckEditOpakovane_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeodosielatZnova.CheckedChanged
        AktualizujCriteria()
    End Sub

    Private Sub BImageComboBoxEditTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyp.EditValueChanged
        ' The criteria depend on the reminder type through Typ and the do-not-resend event type,
        ' so they are rebuilt first.
        AktualizujCriteria()

        ' Keď zmeníme combo box, tak musí byť jasné k čomu patrí jeho tlačítko.
        NastavTlacitkoPrepinaniaComboItem()

        ' Jediná možnosť, ako nepatúčať tlačítkom.
        PrepniComboItem(eAkoPrepnut.BezZmeny)

        ' Po zmene typu upomienky sa predmet upomienky nastaví na predvolenú hodnotu.
        NastavPredmetPodlaTypuUpomienky(BImageComboBoxEditTyp.SelectedIndex)
    End Sub

    Private Sub BGridViewZoznam_ColumnFilterChanged(sender As Object, e As EventArgs) Handles BGridViewZoznam.ColumnFilterChanged
        ZobrazitFilter()
    End Sub

    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click
        ' The save format is chosen from a popup menu, whose RTF and PDF items call Ulozit.
        BPopupMenuUlozitAko.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub BSimpleButtonOdoslat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslat.Click
        Odoslat()
    End Sub
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonOrganizacia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOrganizacia.Click
        If StlpecOrganizacia IsNot Nothing Then BGridViewZoznam.DajFilterColumnsu(StlpecOrganizacia, BSimpleButtonOrganizacia)
    End Sub

    Private Sub BImageComboBoxEditTyp_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BImageComboBoxEditTyp.ButtonClick
        ' Button 1 toggles between the original and custom template. Button 2 creates the custom
        ' copy if needed and opens it for editing.
        Select Case e.Button.Index
            Case 1
                PrepniComboItem(eAkoPrepnut.Prepni)
            Case 2
                VytvorSpustVlastnuSablonu()
        End Select
    End Sub

    Private Sub BImageComboBoxEditTyp_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BImageComboBoxEditTyp.EditValueChanging
        ' Raised before the value changes, so SelectedIndex is still the old position and the
        ' edited subject is saved to that slot.
        UlozPredmetUpomienkyDoUkladaca(BImageComboBoxEditTyp.SelectedIndex)
    End Sub

    Private Sub BSimpleButtonPopup_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPopup.Click
        ' Opens the tools menu, whose items create an INI file or send test reminders.
        BPopupMenuTools.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub BarButtonItemVytvoritINI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritINI.ItemClick
        VytvoritINI()
    End Sub

    Private Sub BarButtonItemTestMail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTestMail.ItemClick
        OdoslatTest()
    End Sub

    Private Sub BarButtonItemUlozitAkoRTF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlozitAkoRTF.ItemClick
        Ulozit(SaldoUpomienky.eUlozitAko.RTF)
    End Sub

    Private Sub BarButtonItemAkoPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAkoPDF.ItemClick
        Ulozit(SaldoUpomienky.eUlozitAko.PDF)
    End Sub

End Class
