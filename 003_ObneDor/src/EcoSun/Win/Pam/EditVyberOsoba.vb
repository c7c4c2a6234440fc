' Lets the user pick a person belonging to the application's own organization from a lookup and
' convert that person to an employee. The panel-based constructor reuses the calling grid panel's
' unit of work, resolves the persisted type id of tOsoba and fills the lookup; the create button
' converts the selection, closes the form and refreshes the caller's grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditVyberOsoba

  Dim VolanyPanel As uPanelGrid
  Private EditUnitOfWork As UnitOfWorkEcoSun
  Dim dict As DevExpress.Xpo.Metadata.XPDictionary
  Dim ObjTypeOsoba As Integer

  Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
    MyBase.New(lAplikaciaWin, lGridFormParametre)

    ' This call is required by the designer.
    InitializeComponent()
  End Sub

  Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lVolanyPanel As uPanelGrid)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    VolanyPanel = lVolanyPanel
    If Not Systemove.IsDesignMode Then
      EditUnitOfWork = CType(VolanyPanel.Uow, UnitOfWorkEcoSun)

      dict = CType(AplikaciaData, AplikaciaDataEcosun).DictionarySun
      ObjTypeOsoba = EditUnitOfWork.GetObjectType(dict.GetClassInfo(GetType(tOsoba))).Oid
      InitProperties()
    End If
  End Sub

  Private Sub InitProperties()

    Dim Vlastny = CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
    ' The lookup lists only persons whose organization Oid matches the own organization and whose
    ' stored ObjectType equals tOsoba's id, so derived types are left out.
    SpolFun.BindXpoLookup(bLookUpOsoba, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba),
                                                                                  CriteriaOperator.Parse($"{ NameOf(tOsoba.Organizacia) }.{NameOf(Vlastny.Oid)}=? And ObjectType=?",
                                                                                                         Vlastny.Oid, ObjTypeOsoba)), "Osoba!", New String() {NameOf(tOsoba.CeleMenoBezFunkcie)})

  End Sub

  Private Sub BSimpleButtonVytvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorit.Click
    Dim os As tOsoba
    ' With nothing selected no conversion happens, yet the form still closes and the grid
    ' refreshes.
    If DataSpolFun.MaHodnotu(bLookUpOsoba.EditValue) Then
      os = CType(bLookUpOsoba.EditValue, tOsoba)
      DatoveFunkciePAM.ZmenOsobuNaZamestnanca(EditUnitOfWork.AplikaciaDataEcoSun, os.Oid.ToString)
    End If

    Me.Close()
    VolanyPanel.RefreshGrid()
  End Sub
End Class
End Namespace
