' Backs an e-invoice dialog form with state properties and with read-only parameter properties
' that read the current values of its editor controls each time they are accessed. The export
' filter parameters return neutral values (Vse, Date.MinValue or 0) when the checkbox that enables
' each filter is unchecked. The private Zapis* helpers each write a prefixed line to the log
' through Log and then forward the same data to the Info list, the progress bar or the text
' viewer. As a result, the log mirrors every message, progress step and result the user is shown.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
	Inherits ObneDor.Fw.Win.bXtraForm


#Region " --- PROPERTIES --- "

	Private Property ADE As AplikaciaDataEcosun
		Get
			Return _ADE
		End Get
		Set(value As AplikaciaDataEcosun)
			_ADE = value
		End Set
	End Property

	Private Property Uow As UnitOfWorkEcoSun
		Get
			Return _Uow
		End Get
		Set(value As UnitOfWorkEcoSun)
			_Uow = value
		End Set
	End Property

	Private Property PanelGrid As uPanelGrid
		Get
			Return _PanelGrid
		End Get
		Set(value As uPanelGrid)
			_PanelGrid = value
		End Set
	End Property

	Private Property StartDruhOperacie As eEFakturaDruhOperacie
		Get
			Return _StartDruhOperacie
		End Get
		Set(value As eEFakturaDruhOperacie)
			_StartDruhOperacie = value
		End Set
	End Property

	''' <summary>
	''' Each entry pairs a folder with a file name, so files chosen from different folders can be
	''' imported in one run.
	''' </summary>
	Private Property ZoznamSuborovPreImport As List(Of (Priecinok As String, Subor As String))
		Get
			Return _ZoznamSuborovPreImport
		End Get
		Set(value As List(Of (Priecinok As String, Subor As String)))
			_ZoznamSuborovPreImport = value
		End Set
	End Property

	Private Property ZoznamSuborovPreExport As List(Of String)
		Get
			Return _ZoznamSuborovPreExport
		End Get
		Set(value As List(Of String))
			_ZoznamSuborovPreExport = value
		End Set
	End Property

	Private ReadOnly Property Param_DruhOperacie As eEFakturaDruhOperacie
		Get
			' CInt of a Nothing EditValue yields 0, so an empty combo maps to the enum member with
			' value 0 rather than throwing.
			Return CInt(BImageComboBoxEditDruhOperacie.EditValue)
		End Get
	End Property


	Private ReadOnly Property Param_Import_PriecinokImport As String
		Get
			Return BButtonEditImportPriecinok.Text
		End Get
	End Property

	Private ReadOnly Property Param_Import_SuborImport As String
		Get
			Return BButtonEditImportSubor.Text
		End Get
	End Property

	Private ReadOnly Property Param_Import_Filter_ImportVyber As eTypVyberu
		Get
			Return CInt(BImageComboBoxEditImportVyber.EditValue)
		End Get
	End Property

	Private ReadOnly Property Param_Export_PriecinokExport As String
		Get
			Return BButtonEditExportPriecinok.Text
		End Get
	End Property

	Private ReadOnly Property Param_Export_VynechatUzExportovane As Boolean
		Get
			Return BCheckEditNeexportovatUzVyexportovane.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_PrepisatDatumVystaveniaNaDnesny As Boolean
		Get
			Return BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_PosunutSplatnostPoPrepisaniDatumuVystavenia As Boolean
		Get
			Return BCheckEditExportUpravitSplatnost.Checked
		End Get
	End Property


	Private ReadOnly Property Param_Export_Volitelne_VlozitDoXmlPdfDokladu As Boolean
		Get
			Return BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Volitelne_VlozitDoXmlPrilohyDokladu As Boolean
		Get
			Return BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Volitelne_CisloKarty As Boolean
		Get
			Return BCheckEditExportovatCislaKariet.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_ExportovatTypDoklFA As Boolean
		Get
			Return BCheckEditExportTypDoklFA.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_ExportovatTypDoklPDF As Boolean
		Get
			Return BCheckEditExportTypDoklPDF.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_ExportovatLenDnesneDokl As Boolean
		Get
			Return BCheckEditExportovatDnesneDoklady.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_ExportovatLenVcerajsieDokl As Boolean
		Get
			Return BCheckEditExportovatVcerajsieDokl.Checked
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_OznacenieVyber As eTypVyberu
		Get
			' With the checkbox unchecked, the combo's selection is ignored and every marking
			' state is accepted.
			If BCheckEditExportovatPodlaOznaceniaVyber.Checked Then
				Return CInt(BImageComboBoxEditExportOznacenie.EditValue)
			Else
				Return eTypVyberu.Vse
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_DatumOd As Date
		Get
			If BCheckEditExportovatPodlaDatumu.Checked Then
				' A Nothing date falls back to Date.MinValue, and .Date drops the time, so 15:30
				' on a day becomes midnight of that day. When unchecked, Nothing for a Date is
				' also Date.MinValue, so an empty bound and a disabled filter look the same to
				' callers.
				Return CDate(If(BDateEditExportDatumOd.EditValue, Date.MinValue)).Date
			Else
				Return Nothing
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_DatumDo As Date
		Get
			' Shares its checkbox with DatumOd, so the lower and upper bounds are always enabled
			' or disabled together.
			If BCheckEditExportovatPodlaDatumu.Checked Then
				Return CDate(If(BDateEditExportDatumDo.EditValue, Date.MinValue)).Date
			Else
				Return Nothing
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_DatumVystaveniaOd As Date
		Get
			' The issue-date range has its own checkbox and can be combined with the general date
			' range above.
			If BCheckEditExportovatPodlaDatumuVystavenia.Checked Then
				Return CDate(If(BDateEditExportDatumVystaveniaOd.EditValue, Date.MinValue)).Date
			Else
				Return Nothing
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_DatumVystaveniaDo As Date
		Get
			If BCheckEditExportovatPodlaDatumuVystavenia.Checked Then
				Return CDate(If(BDateEditExportDatumVystaveniaDo.EditValue, Date.MinValue)).Date
			Else
				Return Nothing
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_CisloDoklOd As Long
		Get
			If BCheckEditExportovatPodlaCisla.Checked Then
				' CLng rounds the decimal Value to the nearest even integer on ties, so 2.5
				' becomes 2 and 3.5 becomes 4. An unchecked filter returns 0 for both bounds.
				Return CLng(BCalcEditExportCisloDokladuOd.Value)
			Else
				Return 0
			End If
		End Get
	End Property

	Private ReadOnly Property Param_Export_Filter_CisloDoklDo As Long
		Get
			If BCheckEditExportovatPodlaCisla.Checked Then
				Return CLng(BCalcEditExportCisloDokladuDo.Value)
			Else
				Return 0
			End If
		End Get
	End Property

#End Region

	Private Sub Log(text As String)
		' The fixed prefix lets this dialog's lines be found among other EcoSun log output.
		EfakturyBaseWin.LogEcosun(String.Format("eFakturaDialog: {0}", text), ADE)
	End Sub

	Private Sub ZapisListInicializacia(nadpis As String, popis As String, potlacitZobrazenie As Boolean)
		' Logging happens before Info is called, so the log entry exists even if the display call
		' throws.
		Log(String.Format("Info.List inicializácia: {0} - {1}", nadpis, popis))
		Info.ListInicializacia(nadpis, popis, potlacitZobrazenie, Integer.MinValue, Integer.MaxValue)
	End Sub

	Private Sub ZapisListRiadok(typ As ErrorType, text As String, poznamka As String)
		' Substituting String.Empty only affects the log text. Info still receives the original
		' note, including Nothing.
		Log(String.Format("Info.List riadok: typ={0}, text={1}, detail={2}", typ, text, If(poznamka, String.Empty)))
		Info.ListRiadokPridat(typ, text, poznamka)
	End Sub

	Private Sub ZapisListVysledok(text As String)
		Log(String.Format("Info.List výsledok: {0}", text))
		Info.ListRiadokPridatVysledok(text)
	End Sub

	Private Sub ZapisProgressInicializacia(text As String, maximum As Integer)
		' Records the maximum so that later hodnota values in the log can be compared against it.
		Log(String.Format("Progress začiatok: text={0}, maximum={1}", text, maximum))
		AplikaciaWin.ProgressBarInit(text, maximum)
	End Sub

	Private Sub ZapisProgress(text As String, hodnota As Integer)
		' Every update is logged, so a long loop produces one log line per progress step.
		Log(String.Format("Progress: text={0}, hodnota={1}", text, hodnota))
		AplikaciaWin.ProgressBarUpdate(text, hodnota)
	End Sub

	Private Sub ZapisProgressKoniec()
		Log("Progress koniec")
		AplikaciaWin.ProgressBarClose()
	End Sub

	Private Sub ZapisText(nadpis As String, text As String)
		' The heading and the body are separated by a line break, so a multi-line text stays
		' readable in the log. The two Boolean flags are passed to Info unchanged.
		Log(String.Format("Info.Text: {0}", nadpis) & vbCrLf & text)
		Info.ZobrazitText(nadpis, text, True, False)
	End Sub

End Class

End Namespace
