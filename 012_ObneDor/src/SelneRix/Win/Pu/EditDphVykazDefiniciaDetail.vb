' Edit form for one detail record that belongs to a report definition row. The parameterised
' constructor binds the editors to the edited object's properties and attaches the record to its
' parent row if it has none. Whenever Riadok, DphCast or Plnenie changes, and once when the form
' is shown, EnableDisable recalculates which editors are enabled and which layout items show
' content.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.PrintReport
Imports ObneDor.Fw.Win

Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Imports System.ComponentModel
Imports DevExpress.Utils

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports

Namespace SelneRix.Win.Pu
Public Class EditDphVykazDefiniciaDetail

	''' <summary>
	''' Skips InitProperties, so no editor is bound and no parent row is attached.
	''' </summary>
	Sub New()

		' This call is required by the designer.
		InitializeComponent()


	End Sub
	Sub New(EDP As EditDetailParametre)
		MyBase.New(EDP)
		' This call is required by the designer.
		InitializeComponent()
		InitProperties()
	End Sub
	Private Sub InitProperties()

		' Attaching the parent row here lets EnableDisable read NOodpocitanyOdDP from the parent
		' row.
		If CType(EditObject, ObneDor.EcoSun.Data.tDphDefiniciaVykazDetail).DphVykazDefiniciaRiadok Is Nothing Then
			CType(EditObject, ObneDor.EcoSun.Data.tDphDefiniciaVykazDetail).DphVykazDefiniciaRiadok = CType(ParentObject, ObneDor.EcoSun.Data.tDphDefiniciaVykazRiadok)
		End If

		' The lookup lists every tDphPlnenie loaded through EditUnitOfWork and shows its Kod and
		' Popis columns.
		BindXpoLookup(BLookUpEditPlnenie, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDphPlnenie)), "DphPlnenie!", New String() {"Kod", "Popis"})
		BindImageComboBoxEditEnum(BLookUpEditDPHcast, GetType(ObneDor.EcoSun.Data.eDphCast), "DphCast", False)
		BindImageComboBoxEditEnum(BLookUpEditFunkcia, GetType(ObneDor.EcoSun.Data.eFunkcia), "Funkcia", False)
		BindXpoCheckEdit(BCheckEditDobropis, "Dobropis")

		BindXpoTextEdit(BTextEditRiadok, "Riadok")
		BindXpoTextEdit(BTextEditMaxDoRiadku, "MaxDoRiadku")
		BindXpoCheckEdit(BCheckEditPredchVykaz, "NacitatZPredchVykazu")

		InitPanels()

	End Sub

	Private Sub BLookUpEditDPHcast_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDPHcast.EditValueChanged
		EnableDisable()
	End Sub

	Private Sub BLookUpEditPlnenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPlnenie.EditValueChanged
		EnableDisable()
	End Sub

	Private Sub BTextEditRiadok_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditRiadok.EditValueChanged
		EnableDisable()
	End Sub

	''' <summary>
	''' Riadok and the DphCast/Plnenie pair exclude each other: when MaHodnotu is True for Riadok,
	''' both lookups are disabled. When MaHodnotu is True for both DphCast and Plnenie, the Riadok,
	''' MaxDoRiadku and PredchVykaz editors are disabled.
	''' </summary>
	Private Sub EnableDisable()
		BLookUpEditDPHcast.Enabled = Not DataSpolFun.MaHodnotu(BTextEditRiadok.EditValue)
		BLookUpEditPlnenie.Enabled = Not DataSpolFun.MaHodnotu(BTextEditRiadok.EditValue)
		Dim Zapinac As Boolean = Not (DataSpolFun.MaHodnotu(BLookUpEditDPHcast.EditValue) And DataSpolFun.MaHodnotu(BLookUpEditPlnenie.EditValue))
		BTextEditRiadok.Enabled = Zapinac
		BTextEditMaxDoRiadku.Enabled = Zapinac
		BCheckEditPredchVykaz.Enabled = Zapinac

		' Whether MaxDoRiadku and PredchVykaz show content depends only on the parent row's
		' NOodpocitanyOdDP flag.
		Dim nemame As Boolean = CType(EditObject, ObneDor.EcoSun.Data.tDphDefiniciaVykazDetail).DphVykazDefiniciaRiadok.NOodpocitanyOdDP
		layMaxDoRiadku.ContentVisible = nemame
		layPredchVykaz.ContentVisible = nemame
	End Sub

    ''' <summary>
    ''' Sets the initial editor state once the bound values are loaded.
    ''' </summary>
    Private Sub EditDphVykazDefiniciaDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
		EnableDisable()
	End Sub

	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		LayoutUpgradeReset(sender, e)

	End Sub

End Class
End Namespace
