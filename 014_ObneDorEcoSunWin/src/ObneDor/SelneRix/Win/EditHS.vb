' Edits an HS record in a detail form inherited from _frmEditDetail, binding three text editors
' and two lookup editors to properties of the edited object. The parameterized constructor passes
' the edit parameters to the base form, builds the controls and then runs InitProperties, which
' binds each editor and finally calls InitPanels.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.SelneRix.Data
Imports Google.Apis.Calendar.v3.Data
Imports System.ComponentModel
Imports ObneDor.Fw
Imports FinstatApi.Obnedor
Imports FinstatApi
Imports DevExpress.XtraBars
Imports ObneDor.SelneRix.Win
Imports DevExpress.XtraNavBar


Namespace Global.ObneDor.SelneRix.Win
Public Class EditHS : Inherits _frmEditDetail
   Public Sub New()
      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
   End Sub
   ''' <summary>
   ''' Order matters: InitializeComponent must create the editors before InitProperties binds them,
   ''' and the parameterless constructor performs no binding at all.
   ''' </summary>
   Public Sub New(ByVal EDP As EditDetailParametre)
      MyBase.New(EDP)
      InitializeComponent()

      InitProperties()

   End Sub
   Private Sub InitProperties()
      BindXpoTextEdit(BTextEditCislo, "Cislo")
      BindXpoTextEdit(BTextEditExtCislo, "CisloExtUcto")
      BindXpoTextEdit(BTextEditNazov, "Nazov")

      ' The group lookup lists every tHsSkupina row, unfiltered, with Nazov as its display member.
      BindXpoLookupView(BLookUpEditSkupina, "Nazov", GetView(Of tHsSkupina)(), "Skupina!", {"Nazov"})

      ' Premises are limited to the own organization; EditUnitOfWork must be a UnitOfWorkSelneRix
      ' with VlastnaOrganizacia set, or this line throws.
      BindXpoLookupView(BLookUpEditPrevadzka, "Nazov",
                   GetView(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia = ?", CType(EditUnitOfWork, UnitOfWorkSelneRix).VlastnaOrganizacia.Oid)), "Prevadzka!", {"Nazov", "NazovSidlo"})

      InitPanels()
   End Sub
   Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
   End Sub


   ''' <summary>
   ''' Layout upgrades are passed straight to the base LayoutUpgradeReset.
   ''' </summary>
   Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
      LayoutUpgradeReset(sender, e)
   End Sub
End Class
End Namespace
