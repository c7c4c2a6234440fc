' Declares a class that keeps private references to a uPanelGrid and a bXtraForm.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base

Public Class uPanelGridPohlady
	Private Panel As uPanelGrid
	Private Formular As bXtraForm
End Class
