' Provides a grid panel that lists labels and lets the user edit only the "Kusy" and
' "MnozstvoVBal" quantity columns. InitCenaColumns sets up the "Kusy" column's number format,
' editor and look once. CustomRowCellEdit then decides cell by cell which columns become editable.
' Tlac opens a modal print dialog. Its nested print object builds the list of label layouts,
' adding rows according to application flags and the type of the focused label's document.
Option Compare Text
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelEtikety
	Inherits uPanelGrid

	Public Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Calculator editor used for "Kusy". InitCenaColumns clears its buttons and sets its mask and
	''' back colour before attaching it to the column.
	''' </summary>
	Public WithEvents repositoryCalcEditKusy As New bRepositoryItemCalcEdit
	Private lcolumnKusy As GridColumn
	''' <summary>
	''' If the grid has no "Kusy" column, nothing is configured. AllowEdit is set False here, but
	''' CustomRowCellEdit switches it back to True whenever a "Kusy" cell is edited.
	''' </summary>
	Public Sub InitCenaColumns()
		If IsDesignMode Then Exit Sub 'kvoli brywing desingeru
		GridView.OptionsBehavior.Editable = True
		lcolumnKusy = GridView.Columns("Kusy")
		'aby dlho nehladal neinicializovany dat
		Dim lDesatinnePolice As Integer = 0
		' Zero decimal places are used, so the display format and the edit mask both show whole
		' numbers.
		Dim lformatCisla As String = SpolFun.NastavFormatCisla(lDesatinnePolice)
		If Not lcolumnKusy Is Nothing Then
			lcolumnKusy.DisplayFormat.FormatType = FormatType.Numeric
			lcolumnKusy.DisplayFormat.FormatString = lformatCisla
			repositoryCalcEditKusy.Buttons.Clear()
			' Dots in the field name are replaced with underscores so that the repository item
			' gets a flat name, for example "RICE_Kusy".
			repositoryCalcEditKusy.Name = "RICE_" & lcolumnKusy.FieldName.Replace(".", "_")
			repositoryCalcEditKusy.Appearance.BackColor = Skin.GetFarbaFocusedControl
			repositoryCalcEditKusy.EditMask = lformatCisla
			' The editor must be registered in the grid's repository before it is assigned as the
			' column editor.
			GridControl.RepositoryItems.Add(Me.repositoryCalcEditKusy)
			lcolumnKusy.ColumnEdit = Me.repositoryCalcEditKusy
			lcolumnKusy.OptionsColumn.AllowEdit = False
			lcolumnKusy.OptionsColumn.AllowMove = False
			lcolumnKusy.OptionsColumn.AllowShowHide = False
			lcolumnKusy.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
			lcolumnKusy.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
			lcolumnKusy.AppearanceHeader.Options.UseFont = True
			lcolumnKusy.AppearanceCell.Options.UseFont = True
			GridControl.Refresh()
		End If
	End Sub
	Public Event StalcilRefres As EventHandler
	''' <summary>
	''' Nothing is reloaded here. The request is passed on as StalcilRefres, so whichever handler is
	''' attached does the refresh, and with no handler nothing happens.
	''' </summary>
	Public Overrides Sub RefreshGrid()
		RaiseEvent StalcilRefres(Me, Nothing)
	End Sub
	''' <summary>
	''' Runs for each cell the grid prepares. It flips the column's AllowEdit, so only the two
	''' quantity columns are editable, and incremental search is turned off in them.
	''' </summary>
	Private Overloads Sub GridView_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
		Select Case e.Column.FieldName
			Case "Kusy"
				e.Column.OptionsColumn.AllowIncrementalSearch = False
				e.Column.OptionsColumn.AllowEdit = True
				If Not e.Column.ColumnEdit Is Nothing Then
					' Whether the editor's back colour is used follows an application-wide setting
					' for active controls.
					e.Column.ColumnEdit.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
				End If
			Case "MnozstvoVBal"
				e.Column.OptionsColumn.AllowIncrementalSearch = False
				e.Column.OptionsColumn.AllowEdit = True
				Dim lDesatinnePolice As Integer = 0
				Dim lformatCisla As String = SpolFun.NastavFormatCisla(lDesatinnePolice)
				e.Column.DisplayFormat.FormatType = FormatType.Numeric
				e.Column.DisplayFormat.FormatString = lformatCisla
			Case Else
				e.Column.OptionsColumn.AllowEdit = False
				e.Column.OptionsColumn.AllowIncrementalSearch = True
		End Select
	End Sub
	Public Overrides Sub PoInit()
		MyBase.PoInit()
	End Sub

	''' <summary>
	''' A document type is passed to the print object only when the focused label has a Doklad.
	''' Otherwise it stays Nothing and the Rallevik row is left out. The value 301 matches the code
	''' of the "Etikety A4" row.
	''' </summary>
	Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
		Dim TlacParam As New TlacakParametreSelneRix(Me, oAplikaciaWin)
		Dim objektPreTlac As TlacakObjektEtikety
		Dim lTypTlacDokladu As Type = Nothing
		' The cast assumes the focused row is a tEtiketa.
		If Not FocusedObject Is Nothing AndAlso Not CType(FocusedObject, tEtiketa).Doklad Is Nothing Then
			lTypTlacDokladu = CType(FocusedObject, tEtiketa).Doklad.GetType
		End If
		objektPreTlac = New TlacakObjektEtikety(TlacParam, 301, "", oAplikaciaWin, lTypTlacDokladu)
		Dim bTl As New TlacakForm(oAplikaciaWin, objektPreTlac, True)
		bTl.NeprepinajNic = True
		' The dialog is modal, so Dispose runs only after the user closes it.
		bTl.ShowDialog()
		bTl.Dispose()
	End Sub
	Public Class TlacakObjektEtikety
		Inherits TlacakObjekt
		Public Overrides Function Aplikacia() As eAplikaciaTyp
			Return eAplikaciaTyp.Etikety
		End Function
		Public Sub New(ByVal lpTlacakParametreSelneRix As TlacakParametreSelneRix, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As AplikaciaWin, Optional ByVal typDokladu As Type = Nothing)
			MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
			DoplnZoznam(typDokladu)
		End Sub
		Dim lAkoZapnutGridove2 As AkoZapnutGridove
		''' <summary>
		''' The first row uses code 1 and level 0 with no grid settings. Each other row uses level 1
		''' and shares the lAkoZapnutGridove2 settings. Codes 305–309 are added only when the AZ
		''' flag is set.
		''' </summary>
		Public Overrides Sub NaplnZoznam()
			lAkoZapnutGridove2 = New AkoZapnutGridove(eAkeZaznamyGridu.Ziadne19, True, False)
			pridajRiadok("Etikety ", "", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelEtikety), False, 1, Nothing, eTypStav.Ziadny, "")
			pridajRiadok("Etikety A4", "", 301, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
			pridajRiadok("Etikety Paska", "", 302, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
			If oAplikaciaWin.AplikaciaData.SpolocneAppData.AZ Then
				pridajRiadok("Etikety AZ 1", "", 305, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
				pridajRiadok("Etikety AZ 2", "", 306, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
				pridajRiadok("Etikety AZ 3", "", 307, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
				pridajRiadok("Etikety AZ 4", "", 308, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
				pridajRiadok("Etikety AZ 5", "", 309, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
			End If
		End Sub
		''' <summary>
		''' This method is called from the constructor after the base constructor. It reuses
		''' lAkoZapnutGridove2, which only NaplnZoznam assigns, so it depends on NaplnZoznam having
		''' run first. Row 303 is added only when the Rallevik flag is set and the document type is
		''' exactly tDokladPE.
		''' </summary>
		Private Sub DoplnZoznam(ByVal typDokladu As Type)
			If oAplikaciaWin.AplikaciaData.SpolocneAppData.Rallevik AndAlso Not typDokladu Is Nothing AndAlso typDokladu Is GetType(tDokladPE) Then
				pridajRiadok("Rallevik DataMatrix", "", 303, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGriduEtiket), lAkoZapnutGridove2, GetType(uPanelEtikety), False, 2, GetType(TlacakPPEtikety), eTypStav.MaVlastne, "")
			End If
		End Sub
	End Class

End Class
End Namespace
