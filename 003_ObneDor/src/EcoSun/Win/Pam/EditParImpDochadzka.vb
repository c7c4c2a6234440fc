' Edits an attendance-import parameter record by binding a value text box, a lookup restricted to
' a fixed set of wage-item codes, and a day-of-week selector to the record's fields.
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
#End Region


Namespace EcoSun.Win.Pam
Public Class EditParImpDochadzka

#Region "Konstruktor"
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)

		InitializeComponent()
		' Binding runs only at runtime, so the designer can create the control without an edit
		' unit of work.
		If Not IsDesignMode Then
			InitProperties()

		End If

	End Sub
	Private Sub InitProperties()
		BindXpoTextEdit(BTextEditHodnota, tParImpDochadzka.S.Hodnota)
		' The collection shares EditUnitOfWork with the edited record and lists only definitions
		' whose Kod is in the literal list.
		Dim _XPCNS As New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(EditUnitOfWork, CriteriaOperator.Parse(String.Format("{0} IN ('1034','1031','10311','10312','1131','11311','11312','1032','1035','1038','1039','1042','1043')", tDefiniciaMzdovaPolozka.S.Kod)))

		' Binds the record's Kod field to a lookup over that filtered collection.
		BindXpoLookup(BLookUpEditXpcOdchylka, tParImpDochadzka.S.Kod, _XPCNS,
					  tDefiniciaMzdovaPolozka.S.Odchylka & "!",
					  tDefiniciaMzdovaPolozka.S.Kod,
					   tDefiniciaMzdovaPolozka.S.Nazov)

		' The day choices come from the enumDniVTyzdni values.
		BEnumGridLookUpEditDenTyzden.SetParams(Me, tParImpDochadzka.S.PlatiPreDen, GetType(enumDniVTyzdni), False)
	End Sub
#End Region

	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		' Layout upgrades are passed to the shared LayoutUpgradeReset handler.
		LayoutUpgradeReset(sender, e)
	End Sub
End Class
End Namespace
