' Settings page for the scale bound to NastaveniaPocitac: on load it binds each editor to a
' MettlerToledo property, trims the price combo, and marks global layout items. The folder and
' program pickers post the chosen path back through ZmenaAdresar or ZmenaCestyEXE, which commit it
' to the bound object. SpustFunkciu opens a VahyMettlerToledobPlus session, invokes a scale method
' by name, and shows the rows it returned in the shared info list dialog.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data.BussinesObjects
Imports ObneDor.Fw.Data.DataHelpers
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Win.SpolFun

Public Class parPeriferiaMettlerToledobPlus

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' Signature shared by both path callbacks, so ZmenaCestyEXE is posted through it too despite
    ''' the name.
    ''' </summary>
    Public Delegate Sub DelZmenaAdresar(pCesta As String)

    Private Sub ZmenaAdresar(pCesta As String)
        Me.BButtonEditAdresar.Text = pCesta
        ' Setting Text alone leaves the edit pending; EndCurrentEdit pushes the new path into
        ' MettlerToledoAdresar on NastaveniaPocitac.
        Me.BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    Private Sub ZmenaCestyEXE(pCesta As String)
        Me.BButtonEditTransArchOne.Text = pCesta
        ' Same commit step as ZmenaAdresar, here writing MettlerToledoTransArchOne.
        Me.BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' pFunkcia must name a method of VahyMettlerToledobPlus that accepts the row list and returns
    ''' a value Convert.ToBoolean accepts; any other name makes CallByName throw.
    ''' </summary>
    Private Sub SpustFunkciu(pFunkcia As String)
        Dim lVahy As VahyMettlerToledobPlus
        Dim lHlasenieChyby As String = String.Empty
        Dim lPLUs As New List(Of ObneDor.Fw.Win.Info.ListRiadok)
        Dim lVysledok As Boolean

        lVahy = New VahyMettlerToledobPlus(NastaveniaPocitac.AplikaciaDataEcoSun)
        ' If initialization fails, Zakaz reports the resource message with the returned error
        ' text, and no scale method runs.
        If Not lVahy.Inicializacia(lHlasenieChyby) Then
            Zakaz(My.Resources.NastaveniaparPeriferiaMettlerToledobPlusKomunikaciaSVahouNieJeMozna, lHlasenieChyby)
            Exit Sub
        End If

        ' The invoked method receives lPLUs and fills it with the result rows shown below.
        lVysledok = Convert.ToBoolean(CallByName(lVahy, pFunkcia, CallType.Method, lPLUs))

        ' Resets the shared info list with its title and header before any rows are added.
        ObneDor.Fw.Win.Info.ListInicializacia(My.Resources.NastaveniaparPeriferiaMettlerToledobPlusVaha, My.Resources.NastaveniaparPeriferiaMettlerToledobPlusVysledokKomunikacieSVahou, True)

        For Each lRiadok As ObneDor.Fw.Win.Info.ListRiadok In lPLUs
            ObneDor.Fw.Win.Info.ListRiadokPridat(lRiadok)
        Next

        ' The dialog lists whatever rows were added, one per entry in lPLUs.
        ListShowDialog()
    End Sub

    ''' <summary>
    ''' Removes price slots whose character is Nepoužívať, plus the four cost-type prices in every
    ''' case. For example, if only CharakterCeny1 and CharakterCeny2 are used, Cena_3 through Cena_8
    ''' are removed along with those four.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(pPrvok As ObneDor.Fw.Win.bImageComboBoxEdit)

        If NastaveniaOasisGlobal.CharakterCeny1 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_1)
        If NastaveniaOasisGlobal.CharakterCeny2 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_2)
        If NastaveniaOasisGlobal.CharakterCeny3 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_3)
        If NastaveniaOasisGlobal.CharakterCeny4 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_4)
        If NastaveniaOasisGlobal.CharakterCeny5 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_5)
        If NastaveniaOasisGlobal.CharakterCeny6 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_6)
        If NastaveniaOasisGlobal.CharakterCeny7 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_7)
        If NastaveniaOasisGlobal.CharakterCeny8 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_8)
        pPrvok.OdstranItem(eAkaCenaTyp.Nákupná)
        pPrvok.OdstranItem(eAkaCenaTyp.NákupnáON)
        pPrvok.OdstranItem(eAkaCenaTyp.Skladová)
        pPrvok.OdstranItem(eAkaCenaTyp.Kalkulačná)
    End Sub

    ''' <summary>
    ''' Accepts any entered values without checks.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True

    End Function

    Private Sub parPeriferiaMettlerToledobPlus_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BButtonEditTransArchOne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoTransArchOne", True))
        Me.BButtonEditAdresar.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoAdresar", True))
        Me.BTextEditAdresa.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoLanServer", True))
        Me.BSpinEditPort.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoLanPort", True))
        Me.BTextEditPrefix.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoPrefix", True))
        BindImageComboBoxEditEnum(BImageComboBoxEditCena, GetType(eAkaCenaTyp), "MettlerToledoCena", NastaveniaPocitac)
        Me.BCheckEditOffline.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoOffline", True))

        ' Runs after the combo is bound to eAkaCenaTyp, so the removals apply to the bound item
        ' list.
        OdstranNepouzivaneCeny(Me.BImageComboBoxEditCena)

        Me.OznacGlobalnePrvky(Me.BLayoutControl1)
    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim lNovyAdresar As System.Windows.Forms.FolderBrowserDialog = New FolderBrowserDialog

        lNovyAdresar.RootFolder = System.Environment.SpecialFolder.MyComputer
        lNovyAdresar.ShowNewFolderButton = True
        lNovyAdresar.Description = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie
        ' The dialog opens at the currently configured folder.
        lNovyAdresar.SelectedPath = Me.BButtonEditAdresar.Text

        If lNovyAdresar.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' BeginInvoke delays the update until this click handler has returned, and
            ' ZmenaAdresar then commits it to the binding.
            Me.BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaAdresar), lNovyAdresar.SelectedPath)
        End If

    End Sub

    Private Sub BButtonEditTransArchOne_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditTransArchOne.ButtonClick

        Dim lExe As System.Windows.Forms.OpenFileDialog = New OpenFileDialog

        ' RestoreDirectory returns the process working directory to its prior value once the
        ' dialog closes.
        lExe.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        lExe.Filter = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusSpustitelneProgramyExeExe
        lExe.RestoreDirectory = True
        lExe.Multiselect = False
        lExe.Title = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusProgramPreSynchronizaciu

        If lExe.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Posted the same way as the folder choice, then committed by ZmenaCestyEXE.
            Me.BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaCestyEXE), lExe.FileName)
        End If

    End Sub

    Private Sub BSimpleButtonPrikazVymazanieVsetko_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonPrikazVymazanieVsetko.Click
        ' The clear-all command goes through the generic SpustFunkciu path, so its results show in
        ' the same list dialog.
        SpustFunkciu("VymazatVsetkyPLU")
    End Sub

End Class
