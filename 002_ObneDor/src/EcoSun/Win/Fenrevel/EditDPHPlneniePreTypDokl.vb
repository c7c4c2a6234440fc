' Edits a tDphPlneniePreTyp object. Picking a tDphPlnenie in the lookup assigns it to the edited
' object, and three text boxes then show that plnenie's Nazov, TypDph and PV. Two account lookups
' bind to accounts on the chosen plnenie and offer only analytic accounts under synthetic account
' 343. When an existing object is changed and it is flagged Nemenit, the plnenie lookup is locked.
Option Explicit On
Option Strict On
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Namespace EcoSun.Win.Fenrevel
Public Class EditDPHPlneniePreTypDokl
	Inherits _frmEditDetail

	Private ReadOnly Property EditObjDphPlnenie As tDphPlneniePreTyp
		Get
			Return CType(Me.EditObject, tDphPlneniePreTyp)
		End Get
	End Property

	' -------------------
	' KONSTRUKTOR
	' -------------------
	Public Sub New()
		InitializeComponent()
	End Sub	' New

	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)

		' Toto volanie je vyzadovane Windows Form Designerom.
		InitializeComponent()

		' Runs after InitializeComponent because it binds the lookups the designer creates; the
		' parameterless constructor skips this binding.
		InitProperties()

	End Sub	' New

	' -------------------
	' PRIVATE SUBS
	' -------------------
	Private Sub InitProperties()
		BindXpoLookup(BLookUpEditTypDPHPlnenia, "Kod", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDphPlnenie)), "PlnenieDph!", {"Kod", "TypDph", "Nazov"})
		' The binding path goes through PlnenieDph, so this lookup edits the account stored on the
		' selected plnenie, not on the edited object itself.
		BindXpoLookup(BLookUpEditXpcUcetDphZakladna, "Ucet", New XPCollectionSun(EditUnitOfWork, GetType(tUcetAnalytika), CriteriaOperator.And(DataSpolfunEcoSun.DajCriteriaAnalytUcet, CriteriaOperator.Parse("Syntetika.Ucet=?", "343")), New SortProperty() {}), "PlnenieDph.UcetDphZakladna!", {"Ucet", "Nazov", "Typ"})
		BindXpoLookup(BLookUpEditXpcUcetDphZnizena, "Ucet", New XPCollectionSun(EditUnitOfWork, GetType(tUcetAnalytika), CriteriaOperator.And(DataSpolfunEcoSun.DajCriteriaAnalytUcet, CriteriaOperator.Parse("Syntetika.Ucet=?", "343")), New SortProperty() {}), "PlnenieDph.UcetDphZnizena!", {"Ucet", "Nazov", "Typ"})
	End Sub

	Private Sub PrelozHodnoty()
		BTextEdit1.EditValue = DalHodnotuZObjektu("Nazov")
		BTextEdit2.EditValue = DalHodnotuZObjektu("TypDph")
		BTextEdit3.EditValue = DalHodnotuZObjektu("PV")
	End Sub
	
	''' <summary>
	''' Returns Nothing while no plnenie is assigned, so the text boxes are cleared.
	''' </summary>
	Private Function DalHodnotuZObjektu(ByVal akyMemeber As String) As Object
		Dim hodnota As Object = Nothing

		If EditObjDphPlnenie.PlnenieDph IsNot Nothing Then
			hodnota = EditObjDphPlnenie.PlnenieDph.GetMemberValue(akyMemeber)
		End If

		Return hodnota
	End Function

	' -------------------
	' PRIVATE EVENTS
	' -------------------
	Private Sub BLookUpEditTypDPHPlnenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypDPHPlnenia.EditValueChanged
		' An empty lookup value leaves the previous PlnenieDph on the object, and the text boxes
		' are refreshed from it anyway.
		If DataSpolFun.MaHodnotu(BLookUpEditTypDPHPlnenia.EditValue) Then
			EditObjDphPlnenie.PlnenieDph = CType(BLookUpEditTypDPHPlnenia.EditValue, tDphPlnenie)
		End If
		PrelozHodnoty()
	End Sub

	Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		LayoutUpgradeReset(sender, e)
	End Sub	' BLayoutControl1_LayoutUpgrade

	Private Sub EditCiselnyRad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If Not DesignMode Then
			If EditMod = EditMod.ZmenaObjektu Then
				' Only in ZmenaObjektu mode, so new objects can always choose a plnenie.
				If EditObjDphPlnenie.Nemenit Then BLookUpEditTypDPHPlnenia.ReadOnly = True
			End If
		End If
	End Sub
End Class
End Namespace
