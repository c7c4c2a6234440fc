' Lets the user edit the Brinotia settings held in NastaveniaPocitac: a folder, a price type, a
' key field, a COM port, an address and an accumulate flag. Load binds each editor to its property
' in NastaveniaPocitac and then trims the price list to the allowed types. The folder button opens
' a folder browser. It then queues ZmenaAdresar through BeginInvoke to write the chosen path and
' commit it to the bound object.
Imports ObneDor.Fw.Win

Partial Public Class parPeriferiaBrinotiaHT630
    Inherits _parEcoSun

#Region " Konštruktor "

    ''' <summary>
    ''' The base constructor receives the parameter object before InitializeComponent creates the
    ''' designer controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "Zmena adresy"
    ''' <summary>
    ''' EndCurrentEdit pushes the new text into BrinotiaAdresar at once; without it the value would
    ''' stay pending in the binding until focus changes.
    ''' </summary>
    Private Sub ZmenaAdresar(ByVal pCesta As String)
        BButtonEditAdresar.Text = pCesta
        Me.BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' This signature matches ZmenaAdresar, so the method can be wrapped and passed to BeginInvoke
    ''' with the path as its single argument.
    ''' </summary>
    Public Delegate Sub DelZmenaAdresar(ByVal pCesta As String)
#End Region

#Region " Validator "

    ''' <summary>
    ''' Returns True for every editor state, so this panel adds no validation of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Validator = True
    End Function

#End Region

#Region " Load "

    ''' <summary>
    ''' Binding in Load rather than in the constructor ensures the designer controls and the form's
    ''' BindingContext already exist.
    ''' </summary>
    Private Sub parPeriferiaBrinotiaHT630_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'BButtonEditAdresar
        BButtonEditAdresar.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaAdresar", True))
        'BImageComboBoxEditCena
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCena, GetType(EcoSun.Data.eAkaCenaTyp), "BrinotiaCena", NastaveniaPocitac, False)
        'BImageComboBoxEditKluc
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditKluc, GetType(EcoSun.Data.tNastaveniaEcoSunPocitac.eKlucovePole), "BrinotiaKlucovePole", NastaveniaPocitac, False)
        'BSpinEditCOM
        BSpinEditCOM.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaComPort", True))
        'BTextEditAdresa
        BTextEditAdresa.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaAdresa", True))
        'BCheckEditKumulovat
        BCheckEditKumulovat.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "BrinotiaKumulovat", True))

        ' Pruning runs after the enum binding has filled the combo, so items are removed from the
        ' complete list.
        OdstranNepouzivaneCeny(BImageComboBoxEditCena)
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

#End Region

#Region "ButtonEdit -> Adresar"

    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim pdialog As New FolderBrowserDialog
        pdialog.RootFolder = Environment.SpecialFolder.MyComputer
        pdialog.ShowNewFolderButton = True
        pdialog.Description = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie
        ' The browser opens at the currently bound folder.
        pdialog.SelectedPath = BButtonEditAdresar.Text
        If pdialog.ShowDialog = DialogResult.OK Then
            ' BeginInvoke defers the update until the click handler has returned, instead of
            ' changing the editor inside its own ButtonClick event.
            BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaAdresar), pdialog.SelectedPath)
        End If
    End Sub

#End Region

#Region " Funkcie "

    ''' <summary>
    ''' For example, if only CharakterCeny3 and CharakterCeny7 are Nepoužívať, Cena_3 and Cena_7 are
    ''' removed and the other six numbered prices stay.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(ByVal pPrvok As bImageComboBoxEdit)

        If NastaveniaOasisGlobal.CharakterCeny1 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_1)
        End If

        If NastaveniaOasisGlobal.CharakterCeny2 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_2)
        End If

        If NastaveniaOasisGlobal.CharakterCeny3 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_3)
        End If

        If NastaveniaOasisGlobal.CharakterCeny4 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_4)
        End If

        If NastaveniaOasisGlobal.CharakterCeny5 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_5)
        End If

        If NastaveniaOasisGlobal.CharakterCeny6 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_6)
        End If

        If NastaveniaOasisGlobal.CharakterCeny7 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_7)
        End If

        If NastaveniaOasisGlobal.CharakterCeny8 = Data.eCharakterCeny.Nepoužívať Then
            pPrvok.OdstranItem(Data.eAkaCenaTyp.Cena_8)
        End If

        ' These four types are removed whatever the global price settings are.
        pPrvok.OdstranItem(Data.eAkaCenaTyp.Nákupná)
        pPrvok.OdstranItem(Data.eAkaCenaTyp.NákupnáON)
        pPrvok.OdstranItem(Data.eAkaCenaTyp.Skladová)

        pPrvok.OdstranItem(Data.eAkaCenaTyp.Kalkulačná)

    End Sub

#End Region

End Class
