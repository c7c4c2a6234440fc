' Builds an editing form for a tZdravPoistovna object: it binds the object's codes, name, payment
' symbols and folder paths to text editors and its address, account and state to lookups, then
' fills a subform with the tZdravPoistovnaOdvody record valid for the application's current year
' and period. The parameterised constructor calls InitProperties, which binds the editors, then
' applies the branch-code rule in NastavKodPobocky and loads the subform in SetSubForm. The
' OdvodyPoistneho field is the shared state: SetSubForm fills it, and NaplOdvody writes the
' subform values back into it when focus leaves the subform. The button handlers let the user pick
' storage folders and a branch.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditZdravPoistovna
    ''' <summary>
    ''' Both WithEvents fields point at buttons owned by the subform, so the Handles clauses below
    ''' can react to their ButtonClick; the handlers fire only after InitProperties assigns these
    ''' fields.
    ''' </summary>
    Private WithEvents buttonVykazy As bButtonEdit
    Private WithEvents buttonOznamenia As bButtonEdit
    ''' <summary>
    ''' Holds the record loaded or created by SetSubForm; it stays Nothing when no record is found
    ''' or when only the parameterless constructor ran, and NaplOdvody checks for that.
    ''' </summary>
    Private OdvodyPoistneho As tZdravPoistovnaOdvody
    Public ReadOnly Property EditObjectPoistovna As tZdravPoistovna
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Builds only the controls: no binding runs, so the button fields and OdvodyPoistneho stay
    ''' Nothing.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Návrhárom formulárov Windows.
        InitializeComponent()

        ' Pridajte nejaké inicializačné kódy po volaní metódy InitializeComponent().

    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        ' InitProperties reads EditObject and the designer controls, so it must run after both the
        ' base constructor and InitializeComponent.
        MyBase.New(EDP)


        InitializeComponent()

        ' In the designer, the constructor returns before any binding or session query.
        If Systemove.IsDesignMode Then
            Return
        End If

        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Assigning the WithEvents fields here is what connects the two folder-picker handlers.
        buttonVykazy = SubFormZdravPoistovnaOdvody1.BButtonEditVykazy
        buttonOznamenia = SubFormZdravPoistovnaOdvody1.BButtonEditOznamenia

        BindXpoTextEdit(BTextEditCisloPlatitela, tZdravPoistovna.Fields.ZpCisloPlatitela.PropertyName)
        BindXpoTextEdit(BTextEditKodPoistovne, tZdravPoistovna.Fields.ZpKodPoistovne.PropertyName)
        BindXpoTextEdit(BTextEditKodPobocky, tZdravPoistovna.Fields.ZpKodPobocky.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tZdravPoistovna.Fields.Nazov.PropertyName)
        ' The address and account lookups offer only entries from the edited object's own Adresy
        ' and BankoveUcty collections.
        BindXpoLookup(BLookUpEditXnoPostovaAdresa, NameOf(tAdresa.CelaAdresa), EditObjectPoistovna.Adresy, NameOf(tZdravPoistovna.PostovaAdresa) & "!", NameOf(tAdresa.CelaAdresa))
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, tZdravPoistovna.Fields.Adresy.PropertyName)
        BindXpoLookup(BLookUpEditXnoUcet, NameOf(tBankovyUcetNULL.IBANformat), EditObjectPoistovna.BankoveUcty, NameOf(tZdravPoistovna.HlavnyUcet) & "!", NameOf(tBankovyUcetNULL.IBANformat), NameOf(tBankovyUcetNULL.BankUstav) & "." & NameOf(tBankUstav.Nazov))
        InitLookUpCol(BLookUpEditXnoUcet, tZdravPoistovna.Fields.BankoveUcty.PropertyName)
        ' The state lookup is filled from a new XPCollectionSun over every tStat in the edited
        ' object's session, not from a collection on the object.
        BindXpoLookup(BLookUpEditXnoStatPoistovne, NameOf(tStat.Stat), New XPCollectionSun(EditObject.Session, GetType(tStat)), $"{NameOf(tZdravPoistovna.StatPoistovne)}!", NameOf(tStat.Stat))
        BindXpoTextEdit(BTextEditVariabilnySymbol, tZdravPoistovna.Fields.VariabilnySymbol.PropertyName)
        BindXpoTextEdit(BTextEditKonstantnySymbol, tZdravPoistovna.Fields.KonstantnySymbol.PropertyName)
        BindXpoTextEdit(BTextEditSpecifickySymbol, tZdravPoistovna.Fields.SpecifickySymbol.PropertyName)
        ' The subform's button edits are also bound to the folder-path properties, so a path typed
        ' by hand and a path picked in the dialog end up in the same field.
        BindXpoTextEdit(SubFormZdravPoistovnaOdvody1.BButtonEditVykazy, tZdravPoistovna.Fields.UlozenieVykazov.PropertyName)
        BindXpoTextEdit(SubFormZdravPoistovnaOdvody1.BButtonEditOznamenia, tZdravPoistovna.Fields.UlozenieOznameni.PropertyName)

        ' This runs after binding because it may overwrite ZpKodPobocky and change the enabled
        ' state of the bound editor; SetSubForm comes last.
        NastavKodPobocky()
        SetSubForm()
    End Sub

    ''' <summary>
    ''' The branch editor is enabled only when ZpKodPoistovne is exactly "25"; for any other value,
    ''' including empty or Nothing, ZpKodPobocky is forced to "00" and the editor is disabled. For
    ''' example, a code of "24" resets a stored branch "12" to "00".
    ''' </summary>
    Private Sub NastavKodPobocky()
        If IsNothing(EditObjectPoistovna)
            return
        End If
        If (not string.IsNullOrEmpty(EditObjectPoistovna.ZpKodPoistovne) AndAlso EditObjectPoistovna.ZpKodPoistovne = "25") Then
            BTextEditKodPobocky.Enabled = True
        Else
            EditObjectPoistovna.ZpKodPobocky = "00"
            BTextEditKodPobocky.Enabled = False
        End If

        BTextEditKodPobocky.Refresh()
    End Sub

    ''' <summary>
    ''' pracovna metoda na naplnenie bLokUp atributov objektom a  nazom pola parent objektu, ktory sa bude monitorovat, aby doslo k naplneniu Editvalue
    ''' </summary>
    ''' <param name="bLookUp">
    ''' LookUp edit, ktory sa nastavuje
    ''' </param>
    ''' <param name="lPoleTabulky">
    ''' Nazov pola master tabulky, do ktoreho sa nastavia vlastnosti bLookup editu
    ''' </param>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, ByVal lPoleTabulky As String)
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    ''' <summary>
    ''' The lookup date is day 1 of month Obdobie in year AppRok.Rok, so Obdobie must be 1 to 12 or
    ''' the Date constructor throws.
    ''' </summary>
    Private Sub SetSubForm()
        Dim odvody As tZdravPoistovnaOdvody
        If Not IsNothing(EditObjectPoistovna.StatPoistovne)
            ' With a state set, the record must be valid at that date and its OdvodPreStat must
            ' have the same Oid as the object's StatPoistovne.
            odvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditObject.Session, New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse($"{NameOf(tZdravPoistovnaOdvody.OdvodPreStat)}.{NameOf(tStat.Oid)}=?", CType(EditObjectPoistovna, tZdravPoistovna).StatPoistovne.Oid), Nothing)
            If odvody Is Nothing Then
                ' When no record matches, a new one is created in the edited object's session for
                ' that state, starting on the same date, so the subform still has a target.
                odvody= New tZdravPoistovnaOdvody(EditObject.Session)
                odvody.OdvodPreStat = EditObjectPoistovna.StatPoistovne
                odvody.PlatnostOd = New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1)
            End If
            ' For any state whose Skratka2 is not "SK", the six rate and base fields can be
            ' edited; for "SK" they are read-only. The dividend field is never switched here.
            If EditObjectPoistovna.StatPoistovne.Skratka2 <> "SK" Then
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanec.ReadOnly = False
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanecZPS.ReadOnly = False
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatel.ReadOnly = False
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatelZPS.ReadOnly = False
                SubFormZdravPoistovnaOdvody1.BCalcEditMinVymeriavaciZaklad.ReadOnly = False
                SubFormZdravPoistovnaOdvody1.BCalcEditMaxVymeriavaciZaklad.ReadOnly = False
            Else
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanec.ReadOnly = True
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanecZPS.ReadOnly = True
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatel.ReadOnly = True
                SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatelZPS.ReadOnly = True
                SubFormZdravPoistovnaOdvody1.BCalcEditMinVymeriavaciZaklad.ReadOnly = True
                SubFormZdravPoistovnaOdvody1.BCalcEditMaxVymeriavaciZaklad.ReadOnly = True
            End If
        Else
            ' Without a state, the lookup uses only the date and applies no state criteria.
            odvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditObject.Session, New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1), Nothing, Nothing)
        End If

        Dim poistovna As tZdravPoistovna = CType(EditObject, tZdravPoistovna)
        ' If no record is found, the method exits before OdvodyPoistneho is assigned, so that
        ' field and the subform editors keep their previous contents.
        If IsNothing(odvody) Then
            Exit Sub
        End If
        OdvodyPoistneho = odvody
        If (Not (odvody Is Nothing)) Then
            ' Copies seven values from the record into the subform editors; NaplOdvody copies the
            ' same seven back.
            SubFormZdravPoistovnaOdvody1.BCalcEditMinVymeriavaciZaklad.EditValue = odvody.MinimalnyVZ
            SubFormZdravPoistovnaOdvody1.BCalcEditMaxVymeriavaciZaklad.EditValue = odvody.MaximalnyVZ
            SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanec.EditValue = odvody.OdvodZamestnanec
            SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatel.EditValue = odvody.OdvodZamestnavatel
            SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanecZPS.EditValue = odvody.OdvodZamestnanecZnizeny
            SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatelZPS.EditValue = odvody.OdvodZamestnavatelZnizeny
            SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyDividendy.EditValue = odvody.OdvodDividendy
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts in the user directory and creates it first if it is missing. If creation
    ''' fails, a message is shown and the dialog still opens. Cancelling leaves the stored path
    ''' unchanged.
    ''' </summary>
    Private Sub BButtonEditVykazy_ButtonClick(sender As Object, e As EventArgs) Handles buttonVykazy.ButtonClick
        ' Create an instance of FolderBrowserDialog
        Dim folderBrowserDialog As New FolderBrowserDialog With
                {
                    .RootFolder = Environment.SpecialFolder.Desktop,
                    .SelectedPath = AplikaciaData.Cesty.UserDir("")
                }

        ' Specify the description for the dialog if needed
        folderBrowserDialog.Description = "Priečinok pre ukladanie výkazov"

        ' Check if the folder exists, if not, create it
        If Not My.Computer.FileSystem.DirectoryExists(folderBrowserDialog.SelectedPath) Then
            Try
                ' Create the directory if it doesn't exist
                My.Computer.FileSystem.CreateDirectory(folderBrowserDialog.SelectedPath)
            Catch ex As Exception
                ' Handle error if the folder could not be created
                Info.Zakaz($"Nie je možné vytvoriť priečinok: {folderBrowserDialog.SelectedPath}!")
            End Try
        End If

        ' Display the FolderBrowserDialog and get the selected path
        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' If the user selected a folder, assign the path to the text edit
            EditObjectPoistovna.UlozenieVykazov = folderBrowserDialog.SelectedPath
            ' The editor takes its value from the object property just set, so the two always show
            ' the same path.
            SubFormZdravPoistovnaOdvody1.BButtonEditVykazy.EditValue = CType(EditObject, tZdravPoistovna).UlozenieVykazov
        End If
    End Sub
    ''' <summary>
    ''' Works like the reports handler but fills UlozenieOznameni and the notices editor.
    ''' </summary>
    Private Sub BButtonEditOznamenia_ButtonClick(sender As Object, e As EventArgs) Handles buttonOznamenia.ButtonClick
        ' Create an instance of FolderBrowserDialog
        Dim folderBrowserDialog As New FolderBrowserDialog With
            {
                .RootFolder = Environment.SpecialFolder.Desktop,
                .SelectedPath = AplikaciaData.Cesty.UserDir("")
            }

        ' Set up a meaningful description and ensure the folder path existence
        folderBrowserDialog.Description = "Priečinok pre ukladanie registračných listov"

        ' Check if the folder exists, if not, create it
        If Not My.Computer.FileSystem.DirectoryExists(folderBrowserDialog.SelectedPath) Then
            Try
                ' Create the directory if it doesn't exist
                My.Computer.FileSystem.CreateDirectory(folderBrowserDialog.SelectedPath)
            Catch ex As Exception
                ' Handle error if the folder could not be created
                Info.Zakaz($"Nie je možné vytvoriť priečinok: {folderBrowserDialog.SelectedPath}!")
            End Try
        End If

        ' Display the FolderBrowserDialog and get the selected path
        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' If the user selected a folder, assign the path to the text edit
            EditObjectPoistovna.UlozenieOznameni = folderBrowserDialog.SelectedPath
            SubFormZdravPoistovnaOdvody1.BButtonEditOznamenia.EditValue = CType(EditObject, tZdravPoistovna).UlozenieOznameni
        End If
    End Sub
    ''' <summary>
    ''' Runs when focus leaves the subform. It writes the editor values into OdvodyPoistneho so that
    ''' edits to the rates are not lost. It does nothing if SetSubForm found no record.
    ''' </summary>
    Private Sub NaplOdvody() Handles SubFormZdravPoistovnaOdvody1.Leave
        If OdvodyPoistneho Is Nothing Then
            Exit Sub
        End If
        OdvodyPoistneho.MinimalnyVZ = SubFormZdravPoistovnaOdvody1.BCalcEditMinVymeriavaciZaklad.EditValue
        OdvodyPoistneho.MaximalnyVZ = SubFormZdravPoistovnaOdvody1.BCalcEditMaxVymeriavaciZaklad.EditValue
        OdvodyPoistneho.OdvodZamestnanec = SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanec.EditValue
        OdvodyPoistneho.OdvodZamestnavatel = SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatel.EditValue
        OdvodyPoistneho.OdvodZamestnanecZnizeny = SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnanecZPS.EditValue
        OdvodyPoistneho.OdvodZamestnavatelZnizeny = SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyZamestnavatelZPS.EditValue
        OdvodyPoistneho.OdvodDividendy = SubFormZdravPoistovnaOdvody1.BCalcEditOdvodyDividendy.EditValue
    End Sub

    ''' <summary>
    ''' Passes layout upgrades to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on the branch editor's button click. It preselects the tPobockaVszp whose PobockaKod
    ''' equals the current branch code, or passes Nothing when the code is empty. Only an OK result
    ''' writes the chosen PobockaKod into the editor.
    ''' </summary>
    Private Sub BTextEditKodPobocky_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKodPobocky.ButtonClick
        Dim pobocka As tPobockaVszp = Nothing
        Dim form As VyberPobockyVszp

        If Not String.IsNullOrEmpty(EditObjectPoistovna.ZpKodPobocky) Then
            pobocka = EditObject.Session.FindObject(Of tPobockaVszp)(CriteriaOperator.Parse($"{NameOf(tPobockaVszp.PobockaKod)}=?", EditObjectPoistovna.ZpKodPobocky))
        End If
        form = New VyberPobockyVszp(CType(AplikaciaWin, AplikaciaWinEcoSun), pobocka)
        form.ShowDialog()
        If (form.DialogResult = DialogResult.OK) Then
            BTextEditKodPobocky.EditValue = form.PobockaKod
        End If

        form = Nothing
    End Sub

    ''' <summary>
    ''' Runs after the insurer-code editor validates, so the "25" rule from NastavKodPobocky is
    ''' applied again to the new code.
    ''' </summary>
    Private Sub BTextEditKodPoistovne_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKodPoistovne.Validated
        NastavKodPobocky()
    End Sub
End Class
End Namespace
