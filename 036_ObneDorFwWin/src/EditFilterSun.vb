' Edits the filter criteria of the list held by a MyDSObjectList. The constructor creates its own
' unit of work, builds a non-loading display collection for the list's type so the filter editor
' can offer its columns, and loads the list's current criteria into the editor as a string. The
' buttons send the edited criteria to the panel grid through SpravujFiltre, save it as a named
' filter record, load a stored filter, clear the editor, or write the criteria back to the list
' data and close. Closing detaches the editor and disposes the unit of work, so nothing may use
' luowFiltre after the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports System.Xml.Serialization
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Public Class EditFilterSun
	Inherits bXtraForm

	Private oMyDSObjectList As MyDSObjectList
	''' <summary>
	''' Built by reflection in the constructor and owned by this form; it is disposed in
	''' FormClosing.
	''' </summary>
	Public luowFiltre As UnitOfWorkSun
	Dim typtabulky As Type

	Dim SpravujFiltre As SpravujFiltre
	Dim Odkial As Integer
	Dim Skusobnycriteriaoperator As CriteriaOperator
	''' <summary>
	''' String form of the list's criteria when the form opens; stays empty when that criteria is
	''' Nothing.
	''' </summary>
	Dim AktualnyZaznamFiltra_ExpresionVyraz As String
	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal loMyDSObjectList As MyDSObjectList, ByVal lSpravujFiltre As SpravujFiltre, ByVal lOdkial As Integer)

        '// Tento hovor je pre Windows Form Designer.
        MyBase.New(lAplikaciaWin)


        InitializeComponent()

        '// Pridajte akýkoľvek inicializačný kód do časti InitializeComponent).
		Odkial = lOdkial
		SpravujFiltre = lSpravujFiltre
		oMyDSObjectList = loMyDSObjectList

		If Not Systemove.IsDesignMode Then
			' The unit-of-work type comes from application data; it needs a constructor taking
			' AplikaciaData and must derive from UnitOfWorkSun, or DirectCast throws.
			luowFiltre = DirectCast(Activator.CreateInstance(AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, New Object() {AplikaciaWin.AplikaciaData}), UnitOfWorkSun)

			Dim aXPClassInfoFilter As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
			Dim xpMyCollectionCurrent As XPCollectionSunDisplay = Nothing
			Dim AktualnyAssembli As String = My.Application.Info.AssemblyName
			Dim AktualnyName As String = ""
			Dim lNovaTabulka As System.Type
			Dim xpServerSource As XPServerCollectionSourceSun = Nothing
			AktualnyName = loMyDSObjectList.Data.TypeName
			AktualnyZaznamFiltra_ExpresionVyraz = ""

			Dim aCriteriaOperatorTablefilter As CriteriaOperator
			aCriteriaOperatorTablefilter = oMyDSObjectList.Data.DSFiltercriteria
			If aCriteriaOperatorTablefilter IsNot Nothing Then
				AktualnyZaznamFiltra_ExpresionVyraz = aCriteriaOperatorTablefilter.ToString
			End If

			' With an empty TypeName the collection stays Nothing, and the editor gets no source
			' for its column list.
			If Not String.IsNullOrEmpty(AktualnyName) Then
				aXPClassInfoFilter = luowFiltre.GetClassInfo(AktualnyAssembli, AktualnyName)
				lNovaTabulka = aXPClassInfoFilter.ClassType
				xpMyCollectionCurrent = New XPCollectionSunDisplay(luowFiltre, lNovaTabulka)
				' The collection only supplies column metadata to the editor, so no rows are
				' fetched.
				xpMyCollectionCurrent.LoadingEnabled = False
				xpMyCollectionCurrent.ZobrazovatAlias = True
			End If


			Skusobnycriteriaoperator = CriteriaOperator.Clone(oMyDSObjectList.Data.DSFiltercriteria)


			FilterEditorControl1.SourceControl = xpMyCollectionCurrent
			' The editor is filled from the string form, so a criteria that was Nothing opens as
			' an empty filter.
			FilterEditorControl1.FilterString = AktualnyZaznamFiltra_ExpresionVyraz
		End If

	End Sub

	Private Sub GridZoznamStlpcov_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Detach the editor first, so it no longer points at a collection whose unit of work is
		' disposed on the next line.
		FilterEditorControl1.SourceControl = Nothing
		luowFiltre.Dispose()
	End Sub

	Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Only the panel grid is changed here; the list data keeps its criteria until Ukonci runs.
        Skusobnycriteriaoperator = CriteriaOperator.Clone(FilterEditorControl1.FilterCriteria)
		SpravujFiltre.NastavCriteriaNauPanelGrid(Skusobnycriteriaoperator)

	End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.Close()
    End Sub
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
		Ukonci()
	End Sub
	''' <summary>
	''' DSTablefilter is set only when the criteria is not Nothing. So after clearing,
	''' DSFiltercriteria becomes Nothing while DSTablefilter keeps its earlier text.
	''' </summary>
	Private Sub Ukonci()
		If FilterEditorControl1.FilterCriteria IsNot Nothing Then
			oMyDSObjectList.Data.DSTablefilter = FilterEditorControl1.FilterCriteria.ToString()
		End If
		oMyDSObjectList.Data.DSFiltercriteria = FilterEditorControl1.FilterCriteria
		System.Threading.Thread.Sleep(500)
        Me.Close()
	End Sub

	Private Sub GridFilterZoznam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim aColor As System.Drawing.Color = DevExpress.LookAndFeel.LookAndFeelHelper.GetSystemColor(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel, SystemColors.Control)

		FilterEditorControl1.BackColor = aColor
	End Sub

	Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click
		FilterEditorControl1.FilterCriteria = Nothing
	End Sub

	Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs)
		SpravujFiltre.NastavCriteriaNauPanelGrid(Nothing)
	End Sub

	Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs) Handles BSimpleButton6.Click

		Dim AktualnyNazovFiltra As String = ""
		Dim AktualnyNazovZaznamu As String = oMyDSObjectList.Data.TypeName
		Dim AktualnyZaznamZoznamFiltrov As tZoznamFiltrov = Nothing

		Dim Ulozit As Boolean
		Dim VysledokUlozit As Integer

		' Finds the filter list record for this type, or creates one when none exists.
		AktualnyZaznamZoznamFiltrov = SpravujFiltre.GetZaznamTabulky(AktualnyNazovZaznamu, luowFiltre)
		If AktualnyZaznamZoznamFiltrov Is Nothing Then
			AktualnyZaznamZoznamFiltrov = SpravujFiltre.NovyZoznamFiltrov(AktualnyNazovZaznamu, luowFiltre)
		End If

		Ulozit = False
		If AktualnyZaznamZoznamFiltrov IsNot Nothing Then
			AktualnyNazovFiltra = SpravujFiltre.NajdiVolnyNazovFilter(AktualnyZaznamZoznamFiltrov, AktualnyNazovZaznamu, luowFiltre)
			' The proposed free name is passed on, and the Boolean result alone decides whether
			' anything is saved.
			Ulozit = SpravujFiltre.GetNazovFiltra(AktualnyNazovFiltra, AktualnyNazovZaznamu, luowFiltre)
			If Ulozit Then
				Dim AktualnyNovyZaznamFiltre As tFiltre = Nothing
				' The editor's FilterString text is stored, and the record is committed through
				' this form's own unit of work.
				VysledokUlozit = SpravujFiltre.SetNovejPolozky(AktualnyNovyZaznamFiltre, True, luowFiltre, AktualnyZaznamZoznamFiltrov, FilterEditorControl1.FilterString, AktualnyNazovFiltra)
				luowFiltre.CommitChanges()
				Info.Oznam(String.Format(My.Resources._0_bol_uložený, AktualnyNazovFiltra))
			Else
				Info.Oznam(My.Resources.Filter_nebol_uložený)
			End If
		End If

	End Sub

	Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButton7.Click

		Dim KtoreTlacidlo As System.Windows.Forms.DialogResult
		' On OK the editor reloads from DSFiltercriteria, so a filter chosen in that window
		' reaches the editor only through the list data.
		KtoreTlacidlo = SpravujFiltre.OknoSpravyFiltrov(oMyDSObjectList)
		If KtoreTlacidlo = System.Windows.Forms.DialogResult.OK Then
			FilterEditorControl1.FilterCriteria = oMyDSObjectList.Data.DSFiltercriteria
		End If

	End Sub

    Public Delegate Sub InvokeDelegate()
End Class
