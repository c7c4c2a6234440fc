' Dialog that asks the user to choose document types before documents are generated from a grid
' panel. The constructor stores the unit of work and panel, then InitValues picks the mode from
' the panel's type. An expedition panel gets one lookup of types whose movement has Tpoh VE; any
' other panel gets two lookups, filtered by movement codes 252 and 151. Pressing OK copies both
' lookup values into the public TypVI and TypPI fields, which the caller reads after a
' DialogResult of OK.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormVyberDeleniePrijemVydaj
	Inherits bXtraForm
	Private uow As UnitOfWorkEcoSun
	Private Panel As uPanelGrid
	Public Zoznam As List(Of Guid)
	Public TypVI As tDokladTyp
	Public TypPI As tDokladTyp
	Public Sub New()
	End Sub

	''' <summary>
	''' Panel must be assigned before InitValues, because that method branches on its type and reads
	''' its focused object.
	''' </summary>
	Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun, pPanel As uPanelGrid)
		MyBase.New(lAplikaciaWin)
		InitializeComponent()
		uow = pUow
		Panel = pPanel
		InitValues()
		Icon = pParentForm.Icon
	End Sub
	Private Sub InitValues()
		Dim criteria As CriteriaOperator
		Dim collDokladyTyp As XPCollectionSun
		If TypeOf Panel Is uPanelGridExpediciaSarze Then
			Text = "Výber expedície pre generovanie DL"
			' Every type filter here also drops types flagged Neplatny, and treats a null flag as
			' valid.
			criteria = CriteriaOperator.Parse("TypPohybu.Tpoh=? AND (isnull(Neplatny) OR Neplatny = False)", eTpoh.VE)
			layTypDokladuPI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			layTypDokladuVI.Text = "Typ dokladu DL"
			lblInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
		Else
			criteria = CriteriaOperator.Parse("TypPohybu.Kod=? AND (isnull(Neplatny) OR Neplatny = False)", 252)

			Dim criteriaPI As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Kod=? AND (isnull(Neplatny) OR Neplatny = False)", 151)
			Dim collDokladyTypPI As XPCollectionSun = New XPCollectionSun(uow, GetType(tDokladTyp), criteriaPI)

			SpolFun.BindXpoLookup(BLookUpEditTypDokladuPI, "KodNazov", collDokladyTypPI, "Typ!", New String() {"Kod", "Nazov"}, Nothing, 0)
			layTypDokladuPI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
			layTypDokladuVI.Text = "Typ dokladu VI"
			lblInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		End If
		collDokladyTyp = New XPCollectionSun(uow, GetType(tDokladTyp), criteria)


		SpolFun.BindXpoLookup(BLookUpEditTypDokladuVI, "KodNazov", collDokladyTyp, "Typ!", New String() {"Kod", "Nazov"}, Nothing, 0)
		' With no focused row, the Sklad lookup keeps its initial value.
		If Panel.FocusedObject IsNot Nothing Then
			BLookUpEditSklad.EditValue = Panel.FocusedObject.Oid
		End If
		SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
		BLookUpEditTypVyberu.EditValue = eTypVyberu.PoloziekDokladuVybrane
		' The combo starts with every eTypVyberu member, and these three are removed so they
		' cannot be chosen.
		BLookUpEditTypVyberu.OdstranItem(eTypVyberu.PamatovaKniha)
		BLookUpEditTypVyberu.OdstranItem(eTypVyberu.DoklAZevSklad)
		BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Zmluva)
	End Sub

	Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
		TypVI = BLookUpEditTypDokladuVI.EditValue
		TypPI = BLookUpEditTypDokladuPI.EditValue
		DialogResult = DialogResult.OK
		Close()
	End Sub

	Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
		DialogResult = DialogResult.Cancel
		Close()
	End Sub
End Class
End Namespace
