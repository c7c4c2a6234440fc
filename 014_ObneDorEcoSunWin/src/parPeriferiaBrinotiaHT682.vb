' Settings panel that binds its editors to properties of NastaveniaPocitac when it loads. The
' folder and file pickers write the chosen path back into their editors and commit it to the bound
' object. The price combo box lists only price types that the global settings allow. The second
' accumulation checkbox is enabled only while the first one is checked.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parPeriferiaBrinotiaHT682

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' One delegate signature that takes a single path string serves both path setters below.
    ''' </summary>
    Public Delegate Sub DelZmenaAdresar(ByVal pCesta As String)

    ''' <summary>
    ''' EndCurrentEdit pushes the new text into NastaveniaPocitac at once, without waiting for the
    ''' editor to lose focus.
    ''' </summary>
    Private Sub ZmenaAdresar(ByVal pCesta As String)
        BButtonEditAdresar.Text = pCesta
        BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    Private Sub ZmenaMSU(ByVal pCesta As String)
        BButtonEditMSU.Text = pCesta
        BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Always returns True, so nothing on this panel ever blocks acceptance.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPeriferiaBrinotiaHT682_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The fourth argument True turns on formatting, so the bound value is converted to and
        ' from the property type.
        BButtonEditMSU.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaMSU", True))
        BButtonEditAdresar.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaAdresar", True))

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCena, GetType(eAkaCenaTyp), "BrinotiaCena", NastaveniaPocitac, False)
        BCheckEditKumulovat.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaKumulovat", True))
        BCheckEditKumulovatDalsieMJ.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaKumulovatDalsieMJ", True))
        ' Sets the initial enabled state from the stored setting, and the EditValueChanged handler
        ' keeps it in step after that.
        BCheckEditKumulovatDalsieMJ.Enabled = NastaveniaPocitac.BrinotiaKumulovat

        ' Runs after the combo box has been filled from the enum, so the items already exist when
        ' they are removed.
        OdstranNepouzivaneCeny(BImageComboBoxEditCena)
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fdb As New System.Windows.Forms.FolderBrowserDialog
        fdb.RootFolder = Environment.SpecialFolder.MyComputer
        fdb.ShowNewFolderButton = True
        fdb.Description = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie
        fdb.SelectedPath = BButtonEditAdresar.Text
        If (fdb.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            ' BeginInvoke queues the update on the UI message loop, so it runs after this click
            ' handler has returned.
            BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaAdresar), fdb.SelectedPath)
        End If
    End Sub

    Private Sub BButtonEditMSU_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditMSU.ButtonClick
        Dim fdb As New System.Windows.Forms.OpenFileDialog
        fdb.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        fdb.Filter = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusSpustitelneProgramyExeExe
        ' RestoreDirectory sets the working directory back to what it was once the dialog closes.
        fdb.RestoreDirectory = True
        fdb.Multiselect = False
        fdb.Title = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusProgramPreSynchronizaciu
        If (fdb.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaMSU), fdb.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Each of price slots 1 to 8 is removed when its global character is Nepoužívať. For example,
    ''' if CharakterCeny3 is Nepoužívať, Cena_3 is dropped from the list.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(pPrvok As bImageComboBoxEdit)
        If NastaveniaOasisGlobal.CharakterCeny1 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_1)
        End If
        If NastaveniaOasisGlobal.CharakterCeny2 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_2)
        End If
        If NastaveniaOasisGlobal.CharakterCeny3 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_3)
        End If
        If NastaveniaOasisGlobal.CharakterCeny4 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_4)
        End If

        If NastaveniaOasisGlobal.CharakterCeny5 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_5)
        End If
        If NastaveniaOasisGlobal.CharakterCeny6 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_6)
        End If
        If NastaveniaOasisGlobal.CharakterCeny7 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_7)
        End If
        If NastaveniaOasisGlobal.CharakterCeny8 = eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(eAkaCenaTyp.Cena_8)
        End If

        ' These four types are removed every time, whatever the global settings say.
        pPrvok.OdstranItem(eAkaCenaTyp.Nákupná)
        pPrvok.OdstranItem(eAkaCenaTyp.NákupnáON)
        pPrvok.OdstranItem(eAkaCenaTyp.Skladová)
        pPrvok.OdstranItem(eAkaCenaTyp.Kalkulačná)
    End Sub

    Private Sub BCheckEditKumulovat_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKumulovat.EditValueChanged
        ' Enabled follows the Checked state of BCheckEditKumulovat.
        BCheckEditKumulovatDalsieMJ.Enabled = BCheckEditKumulovat.Checked
    End Sub
End Class
