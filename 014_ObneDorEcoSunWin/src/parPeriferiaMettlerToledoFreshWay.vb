' Lets the user configure a scale peripheral and send it commands. The load handler binds the
' panel's editors to properties of NastaveniaPocitac. A folder picker and a program picker write
' their chosen path back through the same bindings. The two command buttons pass a method name to
' SpustFunkciu, which calls that method on a fresh VahyMettlerToledoFreshWay module and lists the
' rows it returns.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class parPeriferiaMettlerToledoFreshWay
	Inherits _parEcoSun

	''' <summary>
	''' Matches both ZmenaAdresar and ZmenaCestyEXE, so both picker handlers can queue their update
	''' through BeginInvoke.
	''' </summary>
	Public Delegate Sub DelZmenaAdresar(pCesta As String)

	Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
		MyBase.New(lParamParEcoSun)

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

	''' <summary>
	''' Setting Text alone leaves the new path pending in the editor; EndCurrentEdit on the
	''' NastaveniaPocitac binding manager commits it to MettlerToledoAdresar.
	''' </summary>
	Private Sub ZmenaAdresar(pCesta As String)
		Me.BButtonEditAdresar.Text = pCesta
		Me.BindingContext.Item(Me.NastaveniaPocitac).EndCurrentEdit()
	End Sub
	''' <summary>
	''' Same commit step as ZmenaAdresar, but for the MettlerToledoTransUC3 program path.
	''' </summary>
	Private Sub ZmenaCestyEXE(pCesta As String)
		Me.BButtonEditTransUC3.Text = pCesta
		Me.BindingContext.Item(Me.NastaveniaPocitac).EndCurrentEdit()
	End Sub

	''' <summary>
	''' Each call builds and initializes its own module, so no connection state carries over between
	''' button presses.
	''' </summary>
	Private Sub SpustFunkciu(pFunkcia As String)
		Dim lModul As VahyMettlerToledoFreshWay
		Dim lChybovehlasenie As String = String.Empty
		Dim lUspechNeuspech As Boolean
		Dim lvysledok As New List(Of Info.ListRiadok)

		lModul = New VahyMettlerToledoFreshWay(NastaveniaPocitac.AplikaciaDataEcoSun)
		' If initialization fails, the error text is shown and nothing is called on the module.
		If lModul.Inicializacia(lChybovehlasenie) = False Then
			Info.Zakaz(My.Resources.NastaveniaparPeriferiaMettlerToledobPlusKomunikaciaSVahouNieJeMozna, lChybovehlasenie)
			Exit Sub
		End If

		' CallByName binds by name at run time, so pFunkcia must name a method of
		' VahyMettlerToledoFreshWay that accepts the list; a mismatched name only fails when the
		' button is pressed.
		lUspechNeuspech = Convert.ToBoolean(CallByName(lModul, pFunkcia, CallType.Method, lvysledok))
		' The list dialog is set up first; then each row that the called method added to lvysledok
		' is appended.
		Info.ListInicializacia(My.Resources.NastaveniaparPeriferiaMettlerToledobPlusVaha, My.Resources.NastaveniaparPeriferiaMettlerToledobPlusVysledokKomunikacieSVahou, True)
		For Each lList In lvysledok
			Info.ListRiadokPridat(lList)
		Next
		Info.ListShowDialog(False)

	End Sub

	''' <summary>
	''' Removes Cena_1 to Cena_8 when the matching global CharakterCeny setting is Nepoužívať. For
	''' example, if only CharakterCeny3 is Nepoužívať, only Cena_3 is dropped.
	''' </summary>
	Private Sub OdstranNepouzivaneCeny(pPrvok As bImageComboBoxEdit)

		If NastaveniaOasisGlobal.CharakterCeny1 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_1)
		If NastaveniaOasisGlobal.CharakterCeny2 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_2)
		If NastaveniaOasisGlobal.CharakterCeny3 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_3)
		If NastaveniaOasisGlobal.CharakterCeny4 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_4)
		If NastaveniaOasisGlobal.CharakterCeny5 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_5)
		If NastaveniaOasisGlobal.CharakterCeny6 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_6)
		If NastaveniaOasisGlobal.CharakterCeny7 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_7)
		If NastaveniaOasisGlobal.CharakterCeny8 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_8)

		' These four types are removed unconditionally, whatever the global settings say.
		pPrvok.OdstranItem(eAkaCenaTyp.Nákupná)
		pPrvok.OdstranItem(eAkaCenaTyp.NákupnáON)
		pPrvok.OdstranItem(eAkaCenaTyp.Skladová)
		pPrvok.OdstranItem(eAkaCenaTyp.Kalkulačná)

	End Sub

	''' <summary>
	''' Always returns True, so nothing on this panel can block saving.
	''' </summary>
	Public Overrides Function Validator() As Boolean
		Return True
	End Function

	Private Sub parPeriferiaMettlerToledoFreshWay_Load(sender As Object, e As EventArgs) Handles Me.Load
		Me.BButtonEditTransUC3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoTransUC3", True))
		Me.BButtonEditAdresar.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoAdresar", True))
		Me.BTextEditPrefix.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoPrefix", True))
		SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditCena, GetType(eAkaCenaTyp), "MettlerToledoCena", NastaveniaPocitac, False)
		' Runs after the enum binding has been set up on the combo.
		OdstranNepouzivaneCeny(Me.BImageComboBoxEditCena)
		OznacGlobalnePrvky(Me.BLayoutControl1)
	End Sub

	Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
		Dim lFolder As New System.Windows.Forms.FolderBrowserDialog

		lFolder.RootFolder = Environment.SpecialFolder.MyComputer

		' Nech sa dá vytvoriť nový adresár.
		lFolder.ShowNewFolderButton = True

		' Popiska k adresáru.
		lFolder.Description = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie

		' The dialog opens at the path currently in the editor.
		lFolder.SelectedPath = Me.BButtonEditAdresar.Text

		' Dialógové okno je zobrazené, ak vráti dialógové okno, OK.
		If lFolder.ShowDialog = DialogResult.OK Then
			' BeginInvoke queues the update on the UI thread to run after this ButtonClick handler
			' returns, so the editor is changed outside its own event.
			BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaAdresar), lFolder.SelectedPath)
		End If
	End Sub

	Private Sub BButtonEditTransUC3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditTransUC3.ButtonClick
		Dim lFolder As New System.Windows.Forms.OpenFileDialog

		lFolder.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
		lFolder.Filter = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusSpustitelneProgramyExeExe
		' RestoreDirectory puts the process's current directory back after the dialog closes.
		lFolder.RestoreDirectory = True
		lFolder.Multiselect = False
		lFolder.Title = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusProgramPreSynchronizaciu

		If lFolder.ShowDialog() = DialogResult.OK Then
			' Reuses DelZmenaAdresar because its signature matches ZmenaCestyEXE.
			BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaCestyEXE), lFolder.FileName)
		End If
	End Sub

	Private Sub BSimpleButtonPrikazDatumCas_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrikazDatumCas.Click
		' The string must match a module method name exactly; it is only checked at run time.
		SpustFunkciu("NastavitDatumCas")
	End Sub

	Private Sub BSimpleButtonPrikazVymazanieVsetko_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrikazVymazanieVsetko.Click
		SpustFunkciu("VymazatVsetkyPLU")
	End Sub

End Class
