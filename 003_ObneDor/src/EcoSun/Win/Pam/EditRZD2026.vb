' Both constructors build the designer components of this edit-detail form, but only the one
' receiving EditDetailParametre passes those parameters to the base form and then calls
' InitProperties.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports obnedor.EcoSun.Win.Pu
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Win
Imports System.Runtime.CompilerServices


Imports ObneDor.EcoSun.Win.Pam.EditRZD_Rozsirene

Namespace EcoSun.Win.Pam
   Partial Public Class EditRZD2026
      Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Konstruktory "

      Public Sub New()
         MyBase.New()
         InitializeComponent()
      End Sub

      Public Sub New(ByVal EDP As EditDetailParametre)
         MyBase.New(EDP)
         InitializeComponent()

         ' In design mode, InitProperties is skipped, so the designer gets only the component
         ' layout.
         If Systemove.IsDesignMode Then Return
         InitProperties()
      End Sub

#End Region
   End Class
End Namespace
